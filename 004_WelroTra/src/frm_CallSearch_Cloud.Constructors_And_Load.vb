' Sets up a call search form: its constructors, its Load handler, the Disposed handler and the
' fields that hold search state. Each constructor runs the designer setup and applies the default
' font. One constructor also sets accounting mode, and another stores settings for a search to run
' once loading finishes. The Load handler subscribes to WCF engine responses and fills the filter
' controls, which include dates, hours, centers, billing codes, master accounts and accounts. It
' raises Loading while it fills them and, when Target_Settings is present, ends by calling
' After_Load_Search.
Imports System.ComponentModel
Imports System.Math
Imports System.Net.WebRequestMethods
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Calls.Storage
Imports WelroTra.PRIRELOR.Functions
Imports WelroTra.PRIRELOR.Functions__Basic
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Master_Account.MA_Mgr
Imports WelroTra.PRIRELOR.Statuses
Imports WelroTra.Per
Imports WelroTra.Per.mod_Per
Imports WelroTra.PRIRELOR.Settings
Imports WelroTra.PRIRELOR.Settingsx
Imports WelroTra.PRIRELOR.Track_Call
Imports WelroTra.PRIRELOR.Tracking
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Booking

Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only this constructor sets Accounting_Mode. Load reads it to pick the default search date,
    ''' the accounting section state and the access level the form requires.
    ''' </summary>
    Sub New(ByVal Allowed_Accounting As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        Accounting_Mode = Allowed_Accounting

        Call setDefault_Font(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Accounting_Mode keeps its field default of False, and Target_Settings is not assigned, so no
    ''' automatic search follows Load.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Call setDefault_Font(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' A non-Nothing Target_Settings makes Load finish by calling After_Load_Search, after all
    ''' filters are populated.
    ''' </summary>
    Sub New(ByVal After_Load_Settings As Target_Settings__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        Target_Settings = After_Load_Settings

        Call setDefault_Font(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Exposes the mode chosen at construction. The form has no setter, so the mode cannot change
    ''' once the form exists.
    ''' </summary>
    Friend ReadOnly Property is_Accounting_Mode() As Boolean
        Get
            Return Accounting_Mode
        End Get
    End Property

    Private Sub frm_CallSearch_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the Call_Search_Cloud reference when this form is disposed.
        Call_Search_Cloud = Nothing
    End Sub


    Dim Calls_Pulled As New List(Of Guid)

    Dim Selected_Account_Field As String = ""
    Dim MAs_To_Pull As New Queue(Of String)
    Dim Selected_Locations As New List(Of Long)
    Dim Pulled_Locations As New List(Of Long)

    ''' <summary>
    ''' Stays False unless the Boolean constructor sets it to True.
    ''' </summary>
    Dim Accounting_Mode As Boolean = False

    Dim Search_In_Progress As Boolean = False


    Dim New_Batch As New List(Of Call__Detail)
    Dim Pulled_Calls As New List(Of Call__Detail)
    Dim Stored_Calls As New List(Of Call__Detail)
    Dim Total_Calls As Integer = 0

    Dim Selected_Task As String = ""

    Dim Calls_To_Pull As New Queue(Of Long)
    Dim Calls_To_Pull_Partial As New Queue(Of Long)


    Private Sub frm_CallSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim a As Integer

        ' From this point WCF_Data_Arrived is called for each Response raised by WCF_Engine.Req.
        AddHandler WCF_Engine.Req.Response, AddressOf WCF_Data_Arrived

        ' Only Medium and Large font sizes widen Panel1's minimum. Any other size keeps the
        ' designer value.
        Select Case Core_Settings.Screen_Font_Size
            Case Core_Settings.Screen_Font_Sizes.Medium
                SplitContainer1.Panel1MinSize = 327
            Case Core_Settings.Screen_Font_Sizes.Large
                SplitContainer1.Panel1MinSize = 381
        End Select

        criteria__Refresh_Menu()

        Call Reset_Dates()

        ' In accounting mode the date filter defaults to "Pay Period" and the accounting section
        ' is enabled. Otherwise it defaults to "Dispatched Time" and the section is greyed out.
        If Accounting_Mode = False Then
            pbAccMode.Visible = False

            cmbSearch_Date.Text = "Dispatched Time"

            buttSection_Accounting.Enabled = False
            buttSection_Accounting.BackColor = System.Drawing.Color.WhiteSmoke
        Else
            pbAccMode.Visible = True
            cmbSearch_Date.Text = "Pay Period"

            buttSection_Accounting.Enabled = True
        End If

        cbAccountingCallSearch.Visible = False


        If Accounting_Mode = True Then
            Required_Access = Per.mod_Per.Access_Levels.Accounting
        Else
            ' cbAccountingCallSearch becomes visible if the user has Accounting access at one or
            ' more locations, even though this form is not in accounting mode.
            For Each loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List

                If Check_My_Access(Per.mod_Per.Access_Levels.Accounting, loc) = True Then
                    cbAccountingCallSearch.Visible = True

                End If

            Next

            Required_Access = Per.mod_Per.Access_Levels.Main_Screen_Call_Search

        End If

        ' For JobTitle 15 the account list later holds only Display_Name, so an empty name leaves
        ' nothing to search and the form closes.
        If My_Settings.MeMe.JobTitle = 15 And My_Settings.MeMe.Display_Name = "" Then
            Me.Close()
            Exit Sub
        End If

        ' Values 8 and 10 map to those point sizes. Any other value, including 0, falls back to
        ' 12.
        Select Case Call_Search.Data_Font_Size
            Case 8
                gxData.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                menuitemFont10.Checked = False
                menuitemFont12.Checked = False
                menuitemFont8.Checked = True
            Case 10
                gxData.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
                menuitemFont10.Checked = True
                menuitemFont12.Checked = False
                menuitemFont8.Checked = False
            Case Else
                gxData.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Regular)
                menuitemFont10.Checked = False
                menuitemFont12.Checked = True
                menuitemFont8.Checked = False
        End Select

        cbIncludePartial.Checked = Call_Search.Include_Partial_Results
        cbAutoResizeColumns.Checked = Call_Search.Auto_Resize_Columns

        cmbTimeStart.Items.Clear()
        cmbTimeEnd.Items.Clear()

        pTask.BringToFront()


        Loading = True

        ' MinDate is set before Value, so the pickers start at today's midnight. MaxDate is set
        ' afterward to today's last millisecond, which means neither picker can move into the
        ' future.
        dtpStart.MinDate = getActive__First_Date()
        dtpEnd.MinDate = getActive__First_Date()

        dtpStart.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0, 0)
        dtpEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)

        dtpStart.MaxDate = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)
        dtpEnd.MaxDate = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)

        dtpStart.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpEnd.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"

        ' The start list gets 24 entries, 00:00 through 23:00. The end list skips a=0 and gets 23
        ' entries, 01:00 through 23:00, so the default 00:00–01:00 window is always selectable.
        For a = 0 To 23
            cmbTimeStart.Items.Add(Format(a, "00") & ":00")
            If a <> 0 Then cmbTimeEnd.Items.Add(Format(a, "00") & ":00")
        Next

        cmbTimeStart.Text = "00:00"
        cmbTimeEnd.Text = "01:00"

        ' The blank entry and "*No Center*" come before the real center names, so they stay first
        ' whatever order Main_List has.
        cmbCenter.Items.Add("")
        cmbCenter.Items.Add("*No Center*")

        For Each tmpCenter In Dispatch_Centers.Main_List
            cmbCenter.Items.Add(tmpCenter.Center_Name)
        Next

        cmbLocation.Items.Add("Mixed")

        cmbLocation.Text = "*ALL*"


        cmbStatus.Text = "*ALL*"

        'populate fields
        For Each objItem As ListViewItem In lvFields.Items
            ' All fields start checked, so Setup_Columns sees every field as selected.
            objItem.Checked = True
        Next

        Call Setup_Columns()


        'This is the setup for the *NEW* combo box
        Setup__cmbBilling(0, "*ALL*")
        ' Codes fall into blocks: 0–8 general, 20–32 RS, 50–61 LS and 100 SDD. The numbers between
        ' blocks are not assigned here.
        Setup__cmbBilling(1, "Discounted")
        Setup__cmbBilling(2, "Charged")
        Setup__cmbBilling(3, "Self Dispatched")
        Setup__cmbBilling(4, "Input")
        Setup__cmbBilling(5, "Messages")
        Setup__cmbBilling(6, "ETA Request")
        Setup__cmbBilling(7, "Cancellation")
        Setup__cmbBilling(8, "EDU")

        Setup__cmbBilling(20, "RS Complete")
        Setup__cmbBilling(21, "RS Cancel")
        Setup__cmbBilling(22, "RS GOA")
        Setup__cmbBilling(23, "RS Void")
        Setup__cmbBilling(24, "RS Quote - ETA")
        Setup__cmbBilling(25, "RS Quote - ETA Or Price")
        Setup__cmbBilling(26, "RS Quote - Price")
        Setup__cmbBilling(27, "RS Quote - No Tech/LS Avail")
        Setup__cmbBilling(28, "RS Quote - Not Serviceale")
        Setup__cmbBilling(29, "RS Quote - No Coverage")
        Setup__cmbBilling(30, "RS Quote - Disconnected")
        Setup__cmbBilling(31, "RS Quote - Other")
        Setup__cmbBilling(32, "RS Quote - With Callback")

        Setup__cmbBilling(50, "LS Complete")
        Setup__cmbBilling(51, "LS Cancel")
        Setup__cmbBilling(52, "LS GOA")
        Setup__cmbBilling(53, "LS Void")
        Setup__cmbBilling(54, "LS Quote - ETA")
        Setup__cmbBilling(55, "LS Quote - ETA Or Price")
        Setup__cmbBilling(56, "LS Quote - Price")
        Setup__cmbBilling(57, "LS Quote - No Tech/LS Avail")
        Setup__cmbBilling(58, "LS Quote - Not Serviceale")
        Setup__cmbBilling(59, "LS Quote - No Coverage")
        Setup__cmbBilling(60, "LS Quote - Disconnected")
        Setup__cmbBilling(61, "LS Quote - Other")

        Setup__cmbBilling(100, "SDD")
        'end...

        cmbBilling.Text = "*ALL*"

        Refresh_Master_Accounts()

        ' A single master account is selected automatically. Otherwise, if none is selected yet,
        ' the last one used is restored, but only when its ID is positive and MA_Mgr still finds
        ' it.
        If Only_One_MA() = True Then
            Selected_MA = Master_Account.MA_Mgr.Master_Accounts(0)
            cmbMA.Text = Selected_MA.Title
        ElseIf IsNothing(Selected_MA) = True Then
            If Call_Search.Last_MA_Selected > 0 Then
                Selected_MA = MA_Mgr.Get_MA__By_MA_ID(Call_Search.Last_MA_Selected)

                If IsNothing(Selected_MA) = False Then
                    cmbMA.Text = Selected_MA.Title
                End If
            End If
        End If

        ' Locations and date restrictions refresh after the master account is chosen, so they
        ' reflect that choice.
        Refresh_Locations()
        Refresh_Search_Date_Resistrictions()


        ' The pull request item is shown for JobTitle 100 or the one listed user ID.
        If My_Settings.MeMe.JobTitle = 100 Or My_Settings.MeMe.ID = "2962" Then tsPullRequest.Visible = True

        ' Dispatch customers are limited to their own account. The combo holds only their name and
        ' is disabled.
        If My_Settings.MeMe.JobTitle = 15 Then 'Dispatch Customers
            cmbAccounts.Items.Clear()

            cmbAccounts.Items.Add(My_Settings.MeMe.Display_Name)

            cmbAccounts.Text = My_Settings.MeMe.Display_Name

            cmbAccounts.Enabled = False
        Else


            Refresh_Accounts()

            cmbAccounts.Enabled = True
        End If


        Load_Vis_Settings()


        ' Loading was True while every control above was populated.
        Loading = False

        Call Adjust_Font_Size()

        'this exists so we can instantly chain events If set up from the parent.
        'here we are assuming everything else is set up.
        If IsNothing(Target_Settings) = False Then
            ' DoEvents processes pending window messages before the chained search starts, so the
            ' form's setup settles first.
            DoEvents()

            Call After_Load_Search()
        End If


    End Sub

    Private Sub Adjust_Font_Size()

    End Sub



End Class
