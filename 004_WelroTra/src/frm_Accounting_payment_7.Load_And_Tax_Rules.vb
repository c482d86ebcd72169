' Runs a payment-entry screen for one call. Each constructor fills Selected_Call from a compiled
' call, or from a blank one. Each also sets the mode flags (Pro_Mode, targeted section,
' pick-as-LS, OOA clearing) that the Load handler reads later. Load sizes the form by mode, builds
' the auth-adjustment grid, decides whether pay is figured automatically, then calls Fill_Screen,
' marks loading done, totals the screen and subscribes to request-engine responses.
' Refresh_Selected_Location parses the auth adjustments and fills the tax-area and account lists,
' then hands off to Refresh_Tax_Rules. A successful add-call response (header 8202) is raised
' through New_Input and the screen is re-collected and re-totalled.
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.FileTree
Imports WelroTra.PRIRELOR.IMG
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Tech_Hourly
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Route
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Settingsx
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Core
Imports WelroTra.PRIRELOR.Def_Activities
Imports WelroTra.PRIRELOR.System_Activities__Mgr
Imports WelroTra.PRIRELOR.Accounts
Imports WelroTra.PRIRELOR.Accountsx
Imports WelroTra.PRIRELOR.Accounting.Taxes
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.TAX

Partial Public Class frm_Accounting_payment_7
    Inherits System.Windows.Forms.Form

    Private Selected_Auth_Adjustments As List(Of Auth_Adjustment__Detail) = New List(Of Auth_Adjustment__Detail)
    Private Auth_Adj As String = ""
    Private Selected_Tax_Rate As Decimal = 0D
    ''' <summary>
    ''' Set once in Load; when True, both Figure Pay buttons are hidden.
    ''' </summary>
    Private Pay_Can_Be_Calculated As Boolean = False

    ''' <summary>
    ''' Stays False until Load has run Fill_Screen, and turns True just before the first
    ''' Refresh_Totals.
    ''' </summary>
    Private Done_Loading As Boolean = False

    ''' <summary>
    ''' Taken once per form instance, when the field initialisers run at construction.
    ''' </summary>
    Private My_Page_ID As Long = IDSS.Misc.Get_Special_ID

#Region "targeted data entry"
    ''' <summary>
    ''' Turned on only by the constructors that take a Target_Section, and only when that value is
    ''' greater than zero.
    ''' </summary>
    Private Targeted_Mode_Enabled As Boolean = False
#End Region

    ''' <summary>
    ''' Holds Tax_Nothing until Refresh_Tax_Rules assigns the location's rule.
    ''' </summary>
    Private Selected_Tax As Tax_Types = Tax_Types.Tax_Nothing

    ''' <summary>
    ''' Builds a brand-new completed call for the given tech and pay-period start date, in pro mode,
    ''' with Accept disabled.
    ''' </summary>
    Public Sub New(Target_Tech_ID As String, SelectedLocation As Location__Detail, Start_Date As Date)

        ' This call is required by the designer.
        'this is brand new call, so no same call uid exists
        '   INSERT
        InitializeComponent()
        Pro_Mode = True
        buttAccept.Enabled = False
        Selected_Call = New ACall__Detail
        Selected_Call.DeCompile_v2(Selected_Call.Compile_v2, True)

        Selected_Call.Call_Tracking_ID = IDSS.Misc.Get_Special_ID
        Selected_Call.Call_UID = Guid.NewGuid
        Selected_Call.Status = Pulsar_Call_Screen.Call_Status.Completed
        Selected_Call.Date_Dispatched = Now
        Selected_Call.Date_PayPeriod = Start_Date

        ' Source is recompiled after those fields are set, so it carries the new tracking ID,
        ' Call_UID and dates.
        Selected_Call.Source = Selected_Call.Compile_v2()

        Start_PP_Date = Start_Date


        ' Date_PayPeriod was just set from Start_Date, so this reassignment leaves Start_PP_Date
        ' at the same value.
        Start_PP_Date = Selected_Call.Date_PayPeriod

        Selected_Tech = IDSS.Personnel.Mgr.Get_Per(Target_Tech_ID)
        ' When the tech lookup returns Nothing, the call's TechID is left unset and the tech ID
        ' box is flagged yellow.
        If IsNothing(Selected_Tech) Then
            txtTechID.BackColor = Color.Yellow
        Else
            Selected_Call.TechID = Selected_Tech.ID
        End If


        ' CalluID takes the Guid just generated for the new call.
        CalluID = Selected_Call.Call_UID
        Selected_Location = SelectedLocation
        Treat_Pick_As_LS = False
        Do_Not_Clear_OOA_On_Account = False

        Auth_Adj = ""
        Auth_Adjustments = New List(Of Auth_Adjustment__Detail)

        Targeted_Section = 0
        Targeted_Section_Active = 0
        'because user does not have any sections to show/hide, disable targeted mode
        Targeted_Mode_Enabled = False
    End Sub

    ''' <summary>
    ''' Pro-mode entry for an existing call. Selected_Call is a new object filled from w's compiled
    ''' form, and Source is assigned from w directly.
    ''' </summary>
    Public Sub New(ByRef w As ACall__Detail, SelectedLocation As Location__Detail, Target_Section As Integer)

        ' This call is required by the designer.
        'this screen refers to a discrete Call_UID
        '   could be INSERT or UPDATE...
        InitializeComponent()
        Pro_Mode = True

        Selected_Call = New ACall__Detail
        Selected_Call.DeCompile_v2(w.Compile_v2, True)
        Selected_Call.Source = w.Source

        Start_PP_Date = Selected_Call.Date_PayPeriod
        Selected_Tech = IDSS.Personnel.Mgr.Get_Per(w.TechID)
        CalluID = w.Call_UID
        Selected_Location = SelectedLocation
        Treat_Pick_As_LS = False
        Do_Not_Clear_OOA_On_Account = False

        Auth_Adj = ""
        Auth_Adjustments = New List(Of Auth_Adjustment__Detail)

        ' For example, a Target_Section of 3 sets both section fields to 3 and enables targeted
        ' mode; 0 or less leaves it off.
        Targeted_Section = Target_Section
        Targeted_Section_Active = Target_Section
        If Targeted_Section > 0 Then Targeted_Mode_Enabled = True
    End Sub

    ''' <summary>
    ''' Non-pro entry where the caller supplies the Call_UID; CalluID uses that parameter rather
    ''' than w.Call_UID.
    ''' </summary>
    Public Sub New(ByRef w As ACall__Detail, Call_UID As Guid, SelectedLocation As Location__Detail, bTreat_Pick_As_LS As Boolean, bDoNotClear_OOA_On_Account As Boolean, Target_Section As Integer)

        ' This call is required by the designer.
        'this screen refers to a discrete Call_UID
        '   could be INSERT or UPDATE...
        InitializeComponent()
        Pro_Mode = False
        Selected_Call = New ACall__Detail
        Selected_Call.DeCompile_v2(w.Compile_v2, True)
        Selected_Call.Source = w.Source

        Start_PP_Date = Selected_Call.Date_PayPeriod
        Selected_Tech = IDSS.Personnel.Mgr.Get_Per(w.TechID)
        CalluID = Call_UID
        Selected_Location = SelectedLocation
        Treat_Pick_As_LS = bTreat_Pick_As_LS
        Do_Not_Clear_OOA_On_Account = bDoNotClear_OOA_On_Account

        Auth_Adj = ""
        Auth_Adjustments = New List(Of Auth_Adjustment__Detail)

        Targeted_Section = Target_Section
        Targeted_Section_Active = Target_Section
        If Targeted_Section > 0 Then Targeted_Mode_Enabled = True
    End Sub

    ''' <summary>
    ''' Non-pro entry with Accept disabled. CalluID comes from the call itself, and no
    ''' targeted-section values are assigned, so Targeted_Mode_Enabled keeps its False start value.
    ''' </summary>
    Public Sub New(ByRef w As ACall__Detail, SelectedLocation As Location__Detail, bTreat_Pick_As_LS As Boolean, bDoNotClear_OOA_On_Account As Boolean)

        ' This call is required by the designer.
        'this screen refers to a discrete Call_UID
        '   could be INSERT or UPDATE...

        InitializeComponent()
        Pro_Mode = False
        Selected_Call = New ACall__Detail
        Selected_Call.DeCompile_v2(w.Compile_v2, True)
        Selected_Call.Source = w.Source

        Start_PP_Date = Selected_Call.Date_PayPeriod
        buttAccept.Enabled = False

        Selected_Tech = IDSS.Personnel.Mgr.Get_Per(w.TechID)
        CalluID = Selected_Call.Call_UID
        Selected_Location = SelectedLocation
        Treat_Pick_As_LS = bTreat_Pick_As_LS
        Do_Not_Clear_OOA_On_Account = bDoNotClear_OOA_On_Account

        Auth_Adj = ""
        Auth_Adjustments = New List(Of Auth_Adjustment__Detail)
    End Sub

    Private Sub frm_Accounting_payment_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IDSS.Core.setDefault_Font(Me)
        Me.Text = Selected_Call.CustomerName

        ' Pro mode widens the form to make room for the labor breakdown panel, which is shown only
        ' in that mode.
        If Pro_Mode = True Then
            Me.Width = 1335
            pLabor_Breakdown.Visible = True
        Else
            Me.Width = 936
            pLabor_Breakdown.Visible = False
        End If

        ' The grid gets a fresh root table on each load; of its three columns, Amt is the only one
        ' not marked NoEdit.
        gxAA.RootTable = New Janus.Windows.GridEX.GridEXTable

        Dim column As Janus.Windows.GridEX.GridEXColumn
        column = New Janus.Windows.GridEX.GridEXColumn("Auth Adj", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.NoEdit)
        gxAA.RootTable.Columns.Add(column)

        column = New Janus.Windows.GridEX.GridEXColumn("Amt", Janus.Windows.GridEX.ColumnType.Text)
        gxAA.RootTable.Columns.Add(column)

        column = New Janus.Windows.GridEX.GridEXColumn("Affect Gross", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.NoEdit)
        gxAA.RootTable.Columns.Add(column)

        For Each l In Locations.Loc_List()
            cmbLocation.Items.Add(l.Loc_Name__Full)
        Next

        'show/hide based on Accounting_Settings -> Editing Data ReCalculates Pending Calls
        If IDSS.Settingsx.Accounting.ReCal_On_Pending AndAlso Selected_Call.Process_Flag = 1 Then
            Pay_Can_Be_Calculated = True
            buttFigure_Pay.Visible = False
            buttFigure_Pay2.Visible = False
        Else
            'another way to turn on cal button is if pay type = 0 (or call is newly created and has Process_Flag = 0
            If Selected_Call.Process_Flag = 0 Then
                Pay_Can_Be_Calculated = True
                buttFigure_Pay.Visible = False
                buttFigure_Pay2.Visible = False
            Else
                Pay_Can_Be_Calculated = False
                buttFigure_Pay.Visible = True
                buttFigure_Pay2.Visible = True
            End If
        End If

        ' Fill_Screen runs before Done_Loading becomes True, and the first Refresh_Totals runs
        ' after it.
        Fill_Screen()
        Done_Loading = True

        Refresh_Totals(False)

        ' Subscribing last means response handling can only begin once the screen has been filled
        ' and totalled.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' Rebuilds the auth adjustments, the tax-area list and the account list for Selected_Location,
    ''' then refreshes the tax rule.
    ''' </summary>
    Private Sub Refresh_Selected_Location()
        Dim s As String = ""
        ' In pro mode the adjustments come from the location's master account, leaving s empty if
        ' no account is found; otherwise they come from the location itself.
        If Pro_Mode = True Then
            Dim ma As Master_Account__Detail = MA_Mgr.Get_MA__By_MA_ID(Selected_Location.MA_ID)
            If Not IsNothing(ma) Then s = ma.Auth_Adjustments
        Else
            s = Selected_Location.Auth_Adj
        End If
        Auth_Adjustments.Clear()
        Dim x As Auth_Adjustment__Detail
        Do Until String.IsNullOrEmpty(s)
            x = New Auth_Adjustment__Detail()
            x.Decompile_Setting(s)
            Auth_Adjustments.Add(x)
        Loop

        cmbTaxArea.Items.Clear()
        ' The blank first entry in each list allows no selection.
        cmbTaxArea.Items.Add("")
        For Each t In Selected_Location.Tax_Areas__Collect
            cmbTaxArea.Items.Add(t.Title_Full)
        Next

        cmbAccount.Items.Clear()
        cmbAccount.Items.Add("")
        For Each a In IDSS.Accounts.Acc_List
            ' Only active accounts that belong to this location are offered.
            If a.Account_Active AndAlso a.is_In_Loc(Selected_Location.Loc_ID) Then
                cmbAccount.Items.Add(a.Account_Name)
            End If
        Next

        Refresh_Tax_Rules()
    End Sub

    Private Sub Refresh_Tax_Rules()
        ' The tax rule depends on the location together with the call's Task and TC values.
        Selected_Tax = Selected_Location.get_Tax(Selected_Call.Task, Selected_Call.TC)

        ' The checkbox is reset to checked and enabled on every refresh; only Tax_Nothing unchecks
        ' and disables it.
        cbTaxes_Applied.Checked = True
        cbTaxes_Applied.Enabled = True
        Select Case Selected_Tax
            Case Tax_Types.Tax_Everything
                cbTaxes_Applied.Text = "Tax Everything"

            Case Tax_Types.Tax_Only_Parts
                cbTaxes_Applied.Text = "Tax Only Parts"

            Case Tax_Types.Tax_Total_If_Parts_Included
                cbTaxes_Applied.Text = "Tax Everything If Parts Included"

            Case Tax_Types.Tax_Nothing
                cbTaxes_Applied.Text = "Tax Nothing"
                cbTaxes_Applied.Enabled = False
                cbTaxes_Applied.Checked = False

            ' Any unrecognised value is treated as Tax_Everything, and Selected_Tax is overwritten
            ' to match the label.
            Case Else
                'shouldn't happen, but assign default
                cbTaxes_Applied.Text = "Tax Everything"
                Selected_Tax = Tax_Types.Tax_Everything

        End Select
    End Sub

    Private Sub Connection__Response(r As Request_Details)
        Try
            ' Invoke runs the action on the form's UI thread. Any exception from the call,
            ' including one thrown by the action, is logged rather than passed on.
            Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
        Catch ex As Exception
            Logger.Record(ex, "Connection__Response", FILE_TAG, "Add New Call", False)
        End Try
    End Sub
    Private Sub Connection__Response__Action(r As Request_Details)
        ' Only header 8202 (add call) is handled; any other header is ignored.
        Select Case r.header
            Case 8202
                If r.Result_to_Boolean Then
                    Dim c As New Call__Detail
                    ' The same first string is decoded twice, once as call details and once as a
                    ' close packet, and both are passed to New_Input.
                    Dim s As String = r.s(0)
                    c.DeCompile_5(s)

                    Dim p As New Call_Close__Packet
                    p.DeCompile(s)

                    RaiseEvent New_Input(c, p)

                    buttAddNew.Text = "Call Added, Click to Add Another"

                    ' Entry fields are cleared only when cbClear is ticked.
                    If cbClear.Checked Then
                        cmbAccount.Text = ""
                        txtPO.Text = ""
                        txtMem.Text = ""
                        txtName.Text = ""
                        txtCash.Text = ""
                        txtCheck.Text = ""
                        txtCreditCard.Text = ""
                        txtAccount.Text = ""
                        txtParts.Text = ""
                        txtLabor.Text = ""
                        txtTax.Text = ""
                        txtPayment_Total.Text = ""
                        txtTotal_Payments.Text = ""
                        txtSurcharge_RS.Text = ""
                        txtBase.Text = ""
                        txtHoliday.Text = ""
                        txtHoliday_Paid.Text = ""
                        txtOOA.Text = ""
                        txtOOA_Paid.Text = ""
                        txtGross_RS_Pay.Text = ""
                        txtParts.Text = ""
                        txtLabor__Non_Tax.Text = ""
                        txtLabor.Text = ""
                        txtSurcharge_LS.Text = ""
                        txtTax.Text = ""
                        txtInvoiced_Total.Text = ""
                        txtTotal_Parts.Text = ""
                        txtCostofGoods.Text = ""
                        txtParts_Pay.Text = ""
                        txtTotal_labor.Text = ""
                        txtLabor_Pay.Text = ""
                        txtGross_LS_Pay.Text = ""
                        txtParts__Non_Tax.Text = ""
                    End If
                    ' Collect_Screen and Refresh_Totals run whether or not the fields were
                    ' cleared.
                    Collect_Screen()
                    Refresh_Totals(False)

                Else
                    buttAddNew.Text = "Add Failed, Click to try again"
                    Logger.Record("Failed to add Call", "Add New Call", FILE_TAG, False, "Add New Call")
                End If

                ' The add button is re-enabled after both success and failure, so another attempt
                ' can be made.
                buttAddNew.Enabled = True

        End Select

    End Sub

End Class
