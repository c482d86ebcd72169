' Edits one accounting call record: it either starts a new call for a tech, location and
' pay-period start date, or works on a copy of an existing call, optionally focused on one
' section. Load builds the auth-adjustment grid, lists the locations and decides whether pay may
' be recalculated automatically. It then runs Fill_Screen and the first Refresh_Totals, and
' subscribes to server responses. Refresh_Selected_Location rebuilds the auth adjustments, tax
' areas and accounts from the chosen location, then sets the tax rules. Server responses are moved
' onto the form's thread; a successful add-call reply raises New_Input and resets the screen.
Imports WelroTra.PRIRELOR

Partial Public Class frm_Digital_Accounting__Edit_Item
    Inherits System.Windows.Forms.Form

    Private Selected_Auth_Adjustments As New List(Of Accounting.Auth_Adjustment_Item__Detail) ' This holds the user Selected Auth_Adjustments
    Private Auth_Adj As String = ""
    Private Selected_Tax_Rate As Decimal = 0

    ''' <summary>
    ''' Set in Load: True for a Not_Yet_Viewed call, or for a Pending_Paid call when
    ''' ReCal_On_Pending is on; the manual Figure Pay buttons are shown only when it is False.
    ''' </summary>
    Private Pay_Can_Be_Calculated As Boolean = False



    ''' <summary>
    ''' Becomes True only after Fill_Screen has run in Load, immediately before the first
    ''' Refresh_Totals call.
    ''' </summary>
    Private Done_Loading As Boolean = False



#Region " -- New Call Event --"
    ''' <summary>
    ''' Raised only after the server confirms an added call; both arguments are decoded from the
    ''' same reply string.
    ''' </summary>
    Public Delegate Sub New_InputEventHandler(ByVal xCall As WelroTra.PRIRELOR.Calls.Call__Detail, cp As WelroTra.PRIRELOR.Calls.Call_Close__Packet)
    Public Event New_Input As New_InputEventHandler
#End Region

    Dim My_Page_ID As Long = Misc.Get_Special_ID


#Region " --  -- "

    Private Const FILE_TAG As String = "frm_Digital_Accounting__Edit_Item"

    ''' <summary>
    ''' Only the section constructor sets this, and only when Target_Section is above zero.
    ''' </summary>
    Private Targeted_Mode_Enabled As Boolean = False

    ''' <summary>
    ''' Stays Tax_Nothing until Refresh_Tax_Rules reads the location's rule.
    ''' </summary>
    Private Selected_Tax As TAX.Tax_Types = TAX.Tax_Types.Tax_Nothing

#End Region

#Region " -- New Call Constructor --"
    ''' <summary>
    ''' Builds a brand-new call with a fresh tracking ID and GUID, already marked Complete,
    ''' dispatched now, and placed in the given pay period.
    ''' </summary>
    Public Sub New(Target_Tech_ID As String, SelectedLocation As PRIRELOR.Location.Location__Detail, Start_Date As Date)

        ' This call is required by the designer.
        InitializeComponent()

        buttAccept.Enabled = False

        Selected_Call = New Accounting.ACall__Detail
        Selected_Call.DeCompile_v2(Selected_Call.Compile_v2, True)

        Selected_Call.Call_Tracking_ID = Misc.Get_Special_ID
        Selected_Call.Call_UID = Guid.NewGuid
        Selected_Call.Status = Accounting.ACall__Status.Complete
        Selected_Call.Date_Dispatched = Now
        Selected_Call.Date_PayPeriod = Start_Date
        ' Source is compiled here, before TechID is set below, so the snapshot holds the IDs,
        ' status and dates but not the tech.
        Selected_Call.Source = Selected_Call.Compile_v2
        Start_PP_Date = Start_Date

        Start_PP_Date = Selected_Call.Date_PayPeriod

        Selected_Tech = PRIRELOR.Personnel.Mgr.Get_Per(Target_Tech_ID)
        ' If the tech ID is not found, the call keeps no TechID and the field is highlighted
        ' yellow for the user.
        If IsNothing(Selected_Tech) Then
            txtTechID.BackColor = Color.Yellow
        Else
            Selected_Call.TechID = Selected_Tech.ID
        End If

        Me.CalluID = Selected_Call.Call_UID

        Selected_Location = SelectedLocation

        Treat_Pick_As_LS = False
        Do_Not_Clear_OOA_On_Account = False

        Auth_Adj = ""
        Auth_Adjustments = New List(Of Accounting.Auth_Adjustment__Detail)

        Targeted_Section = 0
        Targeted_Section_Active = 0
        Targeted_Mode_Enabled = False

        setupFonts()

    End Sub
#End Region

#Region " -- New Call Constructor --"
    ''' <summary>
    ''' Works on a separate call object rebuilt from w's compiled form, so edits land in
    ''' Selected_Call rather than in w's instance.
    ''' </summary>
    Public Sub New(ByRef w As Accounting.ACall__Detail, SelectedLocation As PRIRELOR.Location.Location__Detail, Target_Section As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        Selected_Call = New Accounting.ACall__Detail
        Selected_Call.DeCompile_v2(w.Compile_v2, True)
        ' Copies w's stored Source instead of recompiling it, so the original recorded form is
        ' kept.
        Selected_Call.Source = w.Source
        Start_PP_Date = Selected_Call.Date_PayPeriod


        Selected_Tech = PRIRELOR.Personnel.Mgr.Get_Per(w.TechID)

        Me.CalluID = w.Call_UID

        Selected_Location = SelectedLocation

        Treat_Pick_As_LS = False
        Do_Not_Clear_OOA_On_Account = False

        Auth_Adj = ""
        Auth_Adjustments = New List(Of Accounting.Auth_Adjustment__Detail)

        ' Example: Target_Section 3 turns targeted mode on with both section fields set to 3; 0 or
        ' a negative value leaves it off.
        Targeted_Section = Target_Section
        Targeted_Section_Active = Target_Section

        If Targeted_Section > 0 Then
            Targeted_Mode_Enabled = True
        End If

        setupFonts()
    End Sub
#End Region

    Private Sub setupFonts()

        Select Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size
            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Medium

            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Small

            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Large

        End Select

    End Sub

#Region "  --  -- "
    Private Sub frm_Digital_Accounting__Edit_Item_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Selected_Call.CustomerName

        pLabor_Breakdown.Visible = True

        ' Lets setup the Auth_Adjustment Grid
        gxAA.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' Column order is Auth Adj (read-only), Amt, Adjustments, then a hidden read-only Affect
        ' Gross column.
        Dim X_Col As Janus.Windows.GridEX.GridEXColumn
        X_Col = New Janus.Windows.GridEX.GridEXColumn("Auth Adj", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.NoEdit)
        gxAA.RootTable.Columns.Add(X_Col)

        X_Col = New Janus.Windows.GridEX.GridEXColumn("Amt", Janus.Windows.GridEX.ColumnType.Text)
        gxAA.RootTable.Columns.Add(X_Col)

        X_Col = New Janus.Windows.GridEX.GridEXColumn("Adjustments", Janus.Windows.GridEX.ColumnType.Text)
        gxAA.RootTable.Columns.Add(X_Col)

        X_Col = New Janus.Windows.GridEX.GridEXColumn("Affect Gross", Janus.Windows.GridEX.ColumnType.Text, Janus.Windows.GridEX.EditType.NoEdit)
        X_Col.Visible = False
        gxAA.RootTable.Columns.Add(X_Col)

        ' Only the names are added, in Loc_List order; nothing is selected here.
        For Each l As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
            cmbLocation.Items.Add(l.Loc_Name__Full)
        Next

        ' Example: a Pending_Paid call with ReCal_On_Pending off falls through to the Else branch,
        ' so pay is not calculated automatically and the buttons appear.
        If Settingsx.Accounting.ReCal_On_Pending AndAlso Call_Process_Flags.Pending_Paid = Selected_Call.Process_Flag Then
            Pay_Can_Be_Calculated = True
            buttFigure_Pay.Visible = False
            buttFigure_Pay2.Visible = False
        ElseIf Selected_Call.Process_Flag = Call_Process_Flags.Not_Yet_Viewed Then
            Pay_Can_Be_Calculated = True
            buttFigure_Pay.Visible = False
            buttFigure_Pay2.Visible = False
        Else
            Pay_Can_Be_Calculated = False
            buttFigure_Pay.Visible = True
            buttFigure_Pay2.Visible = True
        End If


        Fill_Screen()

        Done_Loading = True
        Refresh_Totals(False, False)

        ' The handler is attached last, so replies are handled only after the screen has been
        ' filled.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
#End Region

#Region " --  -- "
    Private Sub Refresh_Selected_Location()
        Dim x As String = ""
        ' With no master account found, x stays empty and the adjustment list is simply cleared.
        Dim M As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selected_Location.MA_ID)
        If Not IsNothing(M) Then
            x = M.Auth_Adjustments
        End If
        Auth_Adjustments.Clear()
        Do While (x <> "")
            Dim NewAuth_Adj As New Accounting.Auth_Adjustment__Detail
            NewAuth_Adj.Decompile_Setting(x)
            Auth_Adjustments.Add(NewAuth_Adj)
        Loop

        cmbTaxArea.Items.Clear()
        ' The leading blank entry lets the user choose no tax area.
        cmbTaxArea.Items.Add("")
        For Each tax As Accounting.Taxes.Tax_Detail In Selected_Location.Tax_Areas__Collect
            cmbTaxArea.Items.Add(tax.Title_Full)
        Next


        cmbAccount.Items.Clear()
        cmbAccount.Items.Add("")
        ' Only active accounts that belong to the selected location's Loc_ID are offered, after a
        ' blank entry.
        For Each acc As Accountsx.Account__Detail In Accounts.Acc_List
            If acc.Account_Active Then
                If acc.is_In_Loc(Selected_Location.Loc_ID) Then
                    cmbAccount.Items.Add(acc.Account_Name)
                End If
            End If
        Next

        Refresh_Tax_Rules()


    End Sub
#End Region

#Region " --  -- "
    Private Sub Refresh_Tax_Rules()

        ' The tax rule depends on the location together with the call's Task and TC values.
        Selected_Tax = Selected_Location.get_Tax(Selected_Call.Task, Selected_Call.TC)

        cbTaxes_Applied.Checked = True
        cbTaxes_Applied.Enabled = True

        Select Case Selected_Tax
            Case TAX.Tax_Types.Tax_Everything
                cbTaxes_Applied.Text = "Tax Everything"
            Case TAX.Tax_Types.Tax_Only_Parts
                cbTaxes_Applied.Text = "Tax Only Parts"
            Case TAX.Tax_Types.Tax_Total_If_Parts_Included
                cbTaxes_Applied.Text = "Tax Everything If Parts Included"
            ' Tax Nothing both unchecks and locks the checkbox, so taxes cannot be turned back on
            ' for this rule.
            Case TAX.Tax_Types.Tax_Nothing
                cbTaxes_Applied.Text = "Tax Nothing"
                cbTaxes_Applied.Enabled = False
                cbTaxes_Applied.Checked = False
            ' Any unlisted value is treated as Tax Everything, and Selected_Tax is overwritten to
            ' match.
            Case Else
                cbTaxes_Applied.Text = "Tax Everything"
                Selected_Tax = TAX.Tax_Types.Tax_Everything
        End Select

    End Sub
#End Region

#Region " --  -- "
    ''' <summary>
    ''' Invoke runs the handler on the form's UI thread; any exception, such as one from a form
    ''' whose handle is gone, is logged instead of thrown.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)

        Try
            Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Connection__Response", FILE_TAG, "Add New Call", False)
        End Try

    End Sub

    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Dim Call_Added As Calls.Call__Detail
        Dim tmp_CC As String
        Dim CC As Calls.Call_Close__Packet

        ' Only header 8202 is handled; every other response is ignored.
        Select Case r.header
            'Add Call
            Case 8202
                If r.Result_to_Boolean() Then
                    Call_Added = New Calls.Call__Detail
                    ' The first returned string feeds both the call detail and its close packet.
                    tmp_CC = r.s(0)
                    Call_Added.DeCompile_5(tmp_CC)
                    CC = New Calls.Call_Close__Packet
                    CC.DeCompile(tmp_CC)

                    RaiseEvent New_Input(Call_Added, CC)

                    buttAddNew.Text = "Call Added, Click to Add Another"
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

                    ' Collect_Screen runs after any clearing, so the following Refresh_Totals uses
                    ' the emptied values.
                    Collect_Screen()
                    Refresh_Totals(False, False)

                Else
                    buttAddNew.Text = "Add Failed, Click to try again"
                    Loggingx.Logger.Record("Failed to add Call", "Add New Call", FILE_TAG, False, "Add New Call")
                End If
                ' Re-enabled on both success and failure, so the user can send another add
                ' request.
                buttAddNew.Enabled = True
        End Select

    End Sub
#End Region

End Class
