Partial Public Class frm_CallSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any form built through the parameterless or accounting constructor leaves this at 0, which
    ''' is also the Byte value of Nothing. The Disposed handler relies on that to choose which
    ''' shared reference to clear.
    ''' </summary>
    Private Selected_Locations As New List(Of Long)
    Private Pulled_Locations As New List(Of Long)
    ''' <summary>
    ''' Set only by the Boolean constructor. Load reads it to choose the access level and the
    ''' default search-date mode.
    ''' </summary>
    Private Accounting_Mode As Boolean = False
    ''' <summary>
    ''' Filled in Load before the location list is built, because each location is screened against
    ''' this level.
    ''' </summary>
    Private Required_Access As Per.Access_Levels

    Private Search_In_Progress As Boolean = False
    Private My_ID As Byte

    Private New_Batch As New List(Of IDSS.Calls.Call__Detail)
    Private Pulled_Calls As New List(Of IDSS.Calls.Call__Detail)
    Private Stored_Calls As New List(Of IDSS.Calls.Call__Detail)
    Private Loading As Boolean
    Private Total_Calls As Integer = 0

    Private Selected_Task As String = ""
    ''' <summary>
    ''' Tag sent with every outgoing request from this form. WCF_Data_Arrived uses it to ignore
    ''' responses meant for other pages that share the same Response event.
    ''' </summary>
    Private My_Page_ID As Long = IDSS.Misc.Get_Special_ID()

    ''' <summary>
    ''' Any column name equal to this value is always reported inactive by column_Active, whatever
    ''' lvFields shows.
    ''' </summary>
    Private Ignore_This As String = ""

    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCenter As System.Windows.Forms.ComboBox
    Friend WithEvents lvFields As System.Windows.Forms.ListView
    Friend WithEvents pTask As System.Windows.Forms.Panel
    Friend WithEvents cmbTimeEnd As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTimeStart As System.Windows.Forms.ComboBox
    Friend WithEvents tsPullRequest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gxColumns As Janus.Windows.GridEX.GridEX
    Friend WithEvents gxData As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbBilling As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents gxReport As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbNational As System.Windows.Forms.ComboBox
    Friend WithEvents ReportModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttStop As System.Windows.Forms.Button
    Friend WithEvents pbAccMode As System.Windows.Forms.PictureBox
    Friend WithEvents cmbSearch_Date As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowOnlyNationalAccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoadClubsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbConfirmed As System.Windows.Forms.CheckBox
    Friend WithEvents ResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FetchCallByIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumberInclusionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommaSepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabSepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloudSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Instance tied to a slot in form_shell_ID. Passing 0 makes it behave like the parameterless
    ''' form on dispose, because 0 equals Nothing for a Byte.
    ''' </summary>
    Public Sub New(ByVal bID As Byte)
        InitializeComponent()
        My_ID = bID
    End Sub

    ''' <summary>
    ''' Allowed_Accounting = True switches Load to the Accounting access level, shows pbAccMode and
    ''' sets the date mode to "Pay Period".
    ''' </summary>
    Public Sub New(ByVal Allowed_Accounting As Boolean)
        InitializeComponent()

        Me.Accounting_Mode = Allowed_Accounting
        My_ID = Nothing
    End Sub

    Public Sub New()
        InitializeComponent()
        My_ID = Nothing
    End Sub

    Private Sub frm_CallSearch_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' For a Byte, Nothing compares as 0, so any instance with My_ID 0 clears the single
        ' IDSS.Core.Call_Search reference instead of a form_shell_ID slot.
        If My_ID = Nothing Then
            IDSS.Core.Call_Search = Nothing
        Else
            form_shell_ID(My_ID) = Nothing
        End If
    End Sub
    Private Sub frm_CallSearch_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Subscribed before any request can be sent, so replies tagged with My_Page_ID reach this
        ' form.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf WCF_Data_Arrived

        Call criteria__Refresh_Menu()

        Call Reset_Dates()

        If Accounting_Mode = False Then
            pbAccMode.Visible = False
            cmbSearch_Date.Text = "Dispatched Time"

        Else
            pbAccMode.Visible = True

            cmbSearch_Date.Text = "Pay Period"
        End If

        ' This must run before the location loop below, since Check_My_Access uses Required_Access
        ' to decide which locations appear.
        If Accounting_Mode = True Then
            Required_Access = Per.Access_Levels.Accounting
        Else
            Required_Access = Per.Access_Levels.Main_Screen_Call_Search
        End If

        ' A user with this job title and no display name closes the form before any list is
        ' filled. The account box below would otherwise be locked to an empty name.
        If My_Settings.MeMe.JobTitle = 15 And My_Settings.MeMe.Display_Name = "" Then
            Me.Close()
            Exit Sub
        End If

        cmbTimeStart.Items.Clear()
        cmbTimeEnd.Items.Clear()

        pTask.BringToFront()

        If My_Settings.MeMe.JobTitle = 100 Then
            CloudSearchToolStripMenuItem.Visible = True
        End If

        ' Loading stays True while the controls are filled and is cleared as the last step of
        ' Load.
        Loading = True

        ' The default range covers all of today, from midnight to 23:59:59.999.
        dtpStart.Value = New DateTime(Now.Year, Now.Month, Now.Day)
        dtpEnd.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999)

        dtpStart.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpEnd.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"

        ' The start list gets 24 entries (00:00 to 23:00). The end list skips x = 0, so it gets 23
        ' entries (01:00 to 23:00).
        For x = 0 To 23 Step 1
            cmbTimeStart.Items.Add(Format(x, "00") & ":00")

            If x <> 0 Then
                cmbTimeEnd.Items.Add(Format(x, "00") & ":00")
            End If
        Next

        cmbTimeStart.Text = "00:00"
        cmbTimeEnd.Text = "01:00"

        cmbCenter.Items.Add("")
        cmbCenter.Items.Add("*No Center*")

        For Each v In IDSS.Dispatch_Centers.Main_List
            cmbCenter.Items.Add(v.Center_Name)
        Next

        ' "*ALL*" is added first and "Mixed" last, so they bracket the locations the user is
        ' allowed to see.
        cmbLocation.Items.Add("*ALL*")

        For Each v In IDSS.Location.Locations.Loc_List
            If Per.Check_My_Access(Required_Access, v) = True Then
                cmbLocation.Items.Add(v.Loc_Name__Full)
            End If
        Next

        cmbLocation.Items.Add("Mixed")

        cmbLocation.Text = "*ALL*"
        cmbStatus.Text = "*ALL*"

        For Each s As ListViewItem In lvFields.Items
            s.Checked = True
        Next

        Call Setup_Columns()

        ' Each entry carries its numeric code as the item value, so later code can read the code
        ' rather than the text. The codes fall into separate blocks (0-8, 20-32, 50-61, 100).
        Call Setup__cmbBilling(0, "*ALL*")
        Call Setup__cmbBilling(1, "Discounted")
        Call Setup__cmbBilling(2, "Charged")
        Call Setup__cmbBilling(3, "Self Dispatched")
        Call Setup__cmbBilling(4, "Input")
        Call Setup__cmbBilling(5, "Messages")
        Call Setup__cmbBilling(6, "ETA Request")
        Call Setup__cmbBilling(7, "Cancellation")
        Call Setup__cmbBilling(8, "EDU")

        Call Setup__cmbBilling(20, "RS Complete")
        Call Setup__cmbBilling(21, "RS Cancel")
        Call Setup__cmbBilling(22, "RS GOA")
        Call Setup__cmbBilling(23, "RS Void")
        Call Setup__cmbBilling(24, "RS Quote - ETA")
        Call Setup__cmbBilling(25, "RS Quote - ETA Or Price")
        Call Setup__cmbBilling(26, "RS Quote - Price")
        Call Setup__cmbBilling(27, "RS Quote - No Tech/LS Avail")
        Call Setup__cmbBilling(28, "RS Quote - Not Serviceale")
        Call Setup__cmbBilling(29, "RS Quote - No Coverage")
        Call Setup__cmbBilling(30, "RS Quote - Disconnected")
        Call Setup__cmbBilling(31, "RS Quote - Other")
        Call Setup__cmbBilling(32, "RS Quote - With Callback")

        Call Setup__cmbBilling(50, "LS Complete")
        Call Setup__cmbBilling(51, "LS Cancel")
        Call Setup__cmbBilling(52, "LS GOA")
        Call Setup__cmbBilling(53, "LS Void")
        Call Setup__cmbBilling(54, "LS Quote - ETA")
        Call Setup__cmbBilling(55, "LS Quote - ETA Or Price")
        Call Setup__cmbBilling(56, "LS Quote - Price")
        Call Setup__cmbBilling(57, "LS Quote - No Tech/LS Avail")
        Call Setup__cmbBilling(58, "LS Quote - Not Serviceale")
        Call Setup__cmbBilling(59, "LS Quote - No Coverage")
        Call Setup__cmbBilling(60, "LS Quote - Disconnected")
        Call Setup__cmbBilling(61, "LS Quote - Other")

        Call Setup__cmbBilling(100, "SDD")

        ' Matches the text of the code-0 entry added above.
        cmbBilling.Text = "*ALL*"

        If My_Settings.MeMe.JobTitle = 100 Or My_Settings.MeMe.ID = "2962" Then
            tsPullRequest.Visible = True
        End If

        ' With this job title the account box holds only the user's own display name and is
        ' disabled, so searches cannot name another account. cmbNational is left untouched on this
        ' path.
        If My_Settings.MeMe.JobTitle = 15 Then
            cmbAccounts.Items.Clear()
            cmbAccounts.Items.Add(My_Settings.MeMe.Display_Name)
            cmbAccounts.Text = My_Settings.MeMe.Display_Name
            cmbAccounts.Enabled = False
        Else
            cmbAccounts.Items.Clear()
            cmbNational.Items.Clear()

            ' Sorting is turned off so the three special entries stay at the top, ahead of the
            ' account names.
            cmbAccounts.Sorted = False
            cmbAccounts.Text = ""

            cmbAccounts.Items.Add("*Only Accounts*")
            cmbAccounts.Items.Add("*No Accounts*")
            cmbAccounts.Items.Add("")

            cmbNational.Items.Add("")

            For Each acc As IDSS.Accountsx.Account__Detail In IDSS.Accounts.Acc_List
                ' Accounts of type 1 are left out of both lists. Type 4 accounts also go into
                ' cmbNational. The Contains checks stop a name shared by several accounts from
                ' being listed twice.
                If acc.Account_Type <> 1 Then

                    If cmbAccounts.Items.Contains(acc.Account_Name) = False Then
                        cmbAccounts.Items.Add(acc.Account_Name)
                    End If

                    If acc.Account_Type = 4 Then
                        If cmbNational.Items.Contains(acc.Account_Name) = False Then
                            cmbNational.Items.Add(acc.Account_Name)
                        End If
                    End If
                End If
            Next

            cmbAccounts.Enabled = True
        End If

        ' Runs after the column grids are set up earlier in Load, because it looks up existing
        ' gxData columns and gxColumns rows by name.
        Call Load_Vis_Settings()

        Loading = False
    End Sub
    Private Sub WCF_Data_Arrived(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Responses carrying another Page_ID are dropped. Matching ones are handed to the UI
        ' thread through Invoke, which waits until the action has finished.
        If r.Page_ID = My_Page_ID Then
            Me.Invoke(New WCF_Data_Arrived__Delegate(AddressOf WCF_Data_Arrived__Action), r)
        End If
    End Sub
    Private Sub WCF_Data_Arrived__Action(ByVal r As IDSS.WCF_Engine.Request_Details)

        ' Dispatches on the response header code. Codes not listed here are ignored.
        Select Case r.header
            Case 110
                ' Results are only acted on when l2 is 1.
                If r.l2 = 1 Then
                    Dim filez As String = r.Results
                    Dim file_list As New List(Of String)

                    Dim sFile As String
                    ' The loop ends only once Cut has consumed filez down to an empty string.
                    ' Empty pieces are skipped rather than added.
                    While Not String.IsNullOrEmpty(filez)
                        sFile = Cut(filez, "79$yl2")
                        If String.IsNullOrEmpty(sFile) = False Then
                            file_list.Add(sFile)
                        End If
                    End While

                    If file_list.Count = 0 Then
                        MessageBox.Show("No invoices found")
                    ElseIf file_list.Count = 1 Then
                        ' Process.Start on a path opens it with the program the shell associates
                        ' with that file type. With several files, the count is shown first and
                        ' then every file is opened.
                        System.Diagnostics.Process.Start(file_list(0))
                    Else
                        MessageBox.Show(file_list.Count & " Invoices found attached to that job.")

                        For Each f In file_list
                            System.Diagnostics.Process.Start(f)
                        Next
                    End If
                End If

            Case 111
                If r.l2 = 1 Then
                    ' When this response comes back empty, the same l1 value is re-requested under
                    ' header 110 with this form's page ID, so the reply returns here and follows
                    ' the Case 110 path.
                    If r.Result_Is_Empty = False Then
                        Dim filez As String = r.Results
                        Dim file_list As New List(Of String)

                        Dim sFile As String
                        While Not String.IsNullOrEmpty(filez)
                            sFile = Cut(filez, "79$yl2")
                            If String.IsNullOrEmpty(sFile) = False Then
                                file_list.Add(sFile)
                            End If
                        End While


                        If file_list.Count = 0 Then
                            MessageBox.Show("No invoices found")
                        ElseIf file_list.Count = 1 Then
                            System.Diagnostics.Process.Start(file_list(0))
                        Else
                            MessageBox.Show(file_list.Count & " Invoices found attached to that job.")

                            For Each f In file_list
                                System.Diagnostics.Process.Start(f)
                            Next
                        End If
                    Else
                        IDSS.WCF_Engine.Send_Data__Phaseout(110, "", "", r.l1, 1, 0, 0, IDSS.WCF_Engine.Sections.Active_Jobs, My_Page_ID)
                    End If
                End If

            Case 8000
                Call Decompile_Call_SearchX(r)

            ' Headers 8010 and 8030 share one handler, which receives only the result text, not
            ' the whole request.
            Case 8010, 8030
                Call Decompile_Call_Search__Report_Mode(r.Results)

            Case 8020
                Call Decompile_Call_Search_Cloud(r)
        End Select
    End Sub
    Private Sub Setup__cmbBilling(ByVal iType As Integer, ByVal sName As String)
        ' The Janus item stores sName as its display text and iType as its value.
        Dim item As New Janus.Windows.EditControls.UIComboBoxItem(sName, iType)
        cmbBilling.Items.Add(item)
    End Sub
    Private Sub Load_Vis_Settings()
        Dim c As Janus.Windows.GridEX.GridEXColumn
        Dim Settings As String

        ' The report grid is rebuilt from scratch on each call with two columns: "Total" and a
        ' wide "Details".
        gxReport.RootTable = New Janus.Windows.GridEX.GridEXTable
        c = New Janus.Windows.GridEX.GridEXColumn("Total")
        gxReport.RootTable.Columns.Add(c)
        c = New Janus.Windows.GridEX.GridEXColumn("Details")
        c.Width = 4000
        gxReport.RootTable.Columns.Add(c)

        ' Saved layouts are applied only when the first token is "777". After that the string is
        ' read in groups of four tokens: name, position, visibility, width. For example, the
        ' tokens "777", "Status", "3", "True", "120" would move the Status column to position 3,
        ' show it and set its width to 120.
        If My_Settings.Search_Columns <> "" Then
            Settings = My_Settings.Search_Columns

            If Cut(Settings, "oo45Pf") = "777" Then
                While Settings <> ""
                    Dim name, vis, width As String
                    Dim position As Integer

                    name = Cut(Settings, "oo45Pf")
                    ' The token string is converted implicitly to the Integer position.
                    position = Cut(Settings, "oo45Pf")
                    vis = Cut(Settings, "oo45Pf")
                    width = Cut(Settings, "oo45Pf")

                    c = gxData.RootTable.Columns(name)

                    ' A saved name with no matching gxData column is skipped for the grid, but its
                    ' matching row in gxColumns is still checked or unchecked.
                    If c IsNot Nothing Then
                        c.Width = CInt(width)
                        c.Position = position
                        c.Visible = CBool(vis)
                    End If

                    For Each r In gxColumns.GetRows()
                        If r.Cells("Column").Text = name Then
                            r.BeginEdit()
                            ' The first gxColumns row whose "Column" cell equals the saved name
                            ' has its check state set to match the saved visibility. The search
                            ' then stops.
                            r.CheckState = CInt(IIf(CBool(vis) = True, Janus.Windows.GridEX.RowCheckState.Checked, Janus.Windows.GridEX.RowCheckState.Unchecked))
                            r.EndEdit()
                            Exit For
                        End If
                    Next
                End While

            End If


        End If
    End Sub

    ''' <summary>
    ''' Reports whether a field name is ticked in lvFields, compared by exact item text. Names equal
    ''' to Ignore_This short-circuit to False before the list is scanned.
    ''' </summary>
    Private Function column_Active(ByVal s As String) As Boolean
        If s = Ignore_This Then
            column_Active = False
        Else
            For Each it As ListViewItem In lvFields.CheckedItems
                If it.Text = s Then
                    Return True
                End If
            Next
            Return False
        End If
    End Function
End Class
