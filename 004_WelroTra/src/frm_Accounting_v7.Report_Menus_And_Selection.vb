' Handles the accounting form's menu and button events: choosing a location or tech, requesting
' tech reports, exporting the working job list to CSV, bulk status and tax changes, and toggling
' saved accounting settings. Location and tech are kept as alternatives. Picking one clears
' Target_Location or Target_Tech, and a Yes result from either picker pulls the range at once. The
' export and bulk-edit handlers walk Working_Jobs and act on jobs whose Process_Flag equals
' Current_View. The exports pair each job with its invoice builder through get_EI. Report requests
' and the call fetch started by the CDU search are sent through IDSS.WCF_Engine rather than built
' locally.
Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form


#Region "  --------------- FORM  ---------------  "
    ''' <summary>
    ''' Serves both TB menu items, and the sender's Name picks confirmed or all calls. Holding Shift
    ''' routes the request through Send_Data__Phaseout to the RServer section and prefixes the title
    ''' with "OLD ". Otherwise it goes through SendData to Reporting with Ma_ID attached. Both paths
    ''' send the same four strings: the location IDs, the date window, the call scope and the title.
    ''' </summary>
    Private Sub TBAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TBAllToolStripMenuItem.Click, TBConfirmedToolStripMenuItem.Click
        Dim Old_Version As Boolean
        Dim Old_Version_Text As String = ""
        ' Shift is read when the click is handled, so it must be held down while the menu item is
        ' clicked.
        If My.Computer.Keyboard.ShiftKeyDown Then
            Old_Version = True
            Old_Version_Text = "OLD "
        Else
            Old_Version = False
        End If

        ' Any sender other than TBConfirmedToolStripMenuItem counts as all calls.
        Dim Confirmed_Calls As Boolean = IIf(CType(sender, ToolStripItem).Name = TBConfirmedToolStripMenuItem.Name, True, False)

        ' The location list below is drawn from Target_Tech.Location, so a tech must be chosen
        ' first.
        If IsNothing(Target_Tech) Then
            MessageBox.Show("You must select a tech before running this report.  Report will run based on all locations assigned to that tech.", "Tech Detail", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'lets get a list of loc ID's by tech
        Dim Loc_IDs As String = ""
        ' Holds the full names, one per line. They are used only in the confirmation prompt, so
        ' the user sees which locations the report covers.
        Dim Loc_NAMES As String = ""

        ' Zero means no MA is fixed yet. The first qualifying location sets it.
        Dim Ma_ID As Int64 = 0

        ' A location qualifies only if the user has accounting access to it and its ID_String
        ' stands between "*" marks in the tech's Location text. The first match fixes Ma_ID, and
        ' locations under any other MA are skipped, so one report never mixes MAs.
        For Each lx In IDSS.Location.Locations.Loc_List
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting, lx) Then
                ' The leading "*" lets the first entry match too. A Location of "A*B*" becomes
                ' "*A*B*", so ID "A" is found as "*A*" and "B" as "*B*". A final entry with no
                ' trailing "*" cannot match.
                If ("*" & Target_Tech.Location).IndexOf("*" & lx.ID_String & "*") <> -1 Then
                    'only add if same MA
                    If Ma_ID = 0 Then
                        Ma_ID = lx.MA_ID
                    Else
                        If Not (Ma_ID = lx.MA_ID) Then
                            Continue For
                        End If

                    End If

                    ' Each ID is followed by "<", so locations 12 and 15 give "12<15<", with a
                    ' trailing separator.
                    Loc_IDs &= lx.Loc_ID & "<"
                    Loc_NAMES &= lx.Loc_Name__Full & vbNewLine
                End If
            End If
        Next

        'want to ask about dep
        Dim Show_Dep As Boolean = IIf(MessageBox.Show("Include deposits?", "Detail", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes, True, False)

        If Confirmed_Calls Then
            Old_Version_Text &= "TB: Confirmed Calls  "
        Else
            Old_Version_Text &= "TB: All Calls  "
        End If

        ' The title shows the picker values in default Date text, while the payload below formats
        ' them with IDSS.Date_TS.SDT.
        Old_Version_Text &= " On: " & dtpFrom.Value & " to " & dtpTo.Value
        ' Both branches show the same confirmation listing the locations. Only Yes sends, and No
        ' or Cancel leave without a request.
        If Old_Version Then
            'warn
            If MessageBox.Show(IIf(Confirmed_Calls, "OLD Confirmed Calls", "OLD All Calls") & " Detail will run on " & dtpFrom.Value & " to " & dtpTo.Value & ".  On the following locations;" & vbNewLine & vbNewLine & Loc_NAMES & vbNewLine & "Continue?", "Tech Detail", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' Packs the from date, the to date and the deposit answer, each followed by "*".
                ' Show_Dep renders as True or False, so the payload ends in "True*" or "False*".
                Dim dt As String = IDSS.Date_TS.SDT(dtpFrom.Value) & "*" & IDSS.Date_TS.SDT(dtpTo.Value) & "*" & Show_Dep & "*"

                ' The old path sends no MA ID, and both trailing arrays are Nothing.
                IDSS.WCF_Engine.Send_Data__Phaseout(7000, 0, IDSS.WCF_Engine.Sections.RServer, My_Page_ID, New String() {Loc_IDs, dt, Confirmed_Calls.ToString, Old_Version_Text}, Nothing, Nothing)
            End If

        Else

            If MessageBox.Show(IIf(Confirmed_Calls, "Confirmed Calls", "All Calls") & " Detail will run on " & dtpFrom.Value & " to " & dtpTo.Value & ".  On the following locations;" & vbNewLine & vbNewLine & Loc_NAMES & vbNewLine & "Continue?", "Tech Detail", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim dt As String = IDSS.Date_TS.SDT(dtpFrom.Value) & "*" & IDSS.Date_TS.SDT(dtpTo.Value) & "*" & Show_Dep & "*"

                ' Ma_ID goes in the numeric array. It stays 0 only when no location qualified, and
                ' in that case Loc_IDs is empty too.
                IDSS.WCF_Engine.SendData(7000, IDSS.WCF_Engine.Sections.Reporting, 0, My_Page_ID, New String() {Loc_IDs, dt, Confirmed_Calls.ToString, Old_Version_Text}, {Ma_ID}, Nothing)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Prints a sheet for the current tech only. With no tech selected, the click does nothing.
    ''' </summary>
    Private Sub TSheetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSheetToolStripMenuItem.Click
        'we will just print the selected tech and not use the address book...need to make quick enough to use on the fly
        If Not IsNothing(Target_Tech) Then
            If MsgBox("Are you sure you want to print a tech call sheet?", MsgBoxStyle.YesNo, "Print Tech Sheet") = MsgBoxResult.Yes Then

                ' Print_Tech needs Interop.Word.dll in the install folder. When the file is
                ' missing, the user may download it, but the method exits either way, so printing
                ' takes another click after the download.
                If Not IO.File.Exists(IDSS.Paths.Install & "Interop.Word.dll") Then
                    If MessageBox.Show("Required system file could not be found, would you like to download it?", "Print", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        mod_General.Download_File(mod_Local.Path_Web & "Interop.Word.dll", IDSS.Paths.Install & "Interop.Word.dll", False, False)
                    End If

                    Exit Sub
                End If

                Print_Tech()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the reader modelessly. No reference to it is kept here.
    ''' </summary>
    Private Sub NASTFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NASTFToolStripMenuItem.Click
        Dim xfrm As New frm_NASTF_Reader
        xfrm.Visible = True
    End Sub

    ''' <summary>
    ''' Moves each job with Process_Flag 1 to the next status. The loop covers all of Working_Jobs,
    ''' not only the current view.
    ''' </summary>
    Private Sub buttReconcilePending_Click(sender As Object, e As EventArgs) Handles buttReconcilePending.Click
        If MsgBox("Are you sure you want to confirm all pending calls?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm Pending") = MsgBoxResult.Yes Then

            Dim New_Status As Integer

            ' With step mode "3", pending jobs go to flag 2. Any other stored value sends them
            ' straight to 4.
            If My.Settings.Acc_Payroll__Step_Mode = "3" Then
                New_Status = 2
            Else
                New_Status = 4 'confirmed
            End If

            For Each x In Working_Jobs
                If x.Process_Flag = 1 Then
                    x.Process_Flag = New_Status

                    ' Change_Range runs per job. The refresh calls below run once after the loop,
                    ' so the lists and labels redraw a single time.
                    Change_Range(x, False)
                End If
            Next


            Refresh_Changes()


            Refresh_DetailList()

            Refresh_Status_Labels()

            Start_Ani(New_Status)

        End If

    End Sub

    Private Sub buttLocation_Selection_Click(sender As Object, e As EventArgs) Handles buttLocation_Selection.Click
        Dim Auto_Pull As Boolean = False
        Dim sFrm As New frm_Location_Selection_Single(Per.mod_Per.Access_Levels.Accounting)

        ' Yes means select and pull at once, and OK only selects. Any other result leaves the
        ' current location and tech untouched.
        Select Case sFrm.ShowDialog()
            Case DialogResult.Yes
                'get my calls
                Auto_Pull = True
            Case DialogResult.OK
            Case Else
                Exit Sub
        End Select

        buttLocation_Selection.Text = sFrm.Selected_Loc.Loc_Name__Full
        Target_Location = sFrm.Selected_Loc
        sFrm.Dispose()

        'reset to display that there is no tech
        Target_Tech = Nothing
        buttTech_Select.Text = "Select Tech"

        ' Pull_Range runs only after both targets are updated, so it sees the new location with no
        ' tech.
        If Auto_Pull Then Pull_Range()
    End Sub

    ''' <summary>
    ''' Works like the location picker, but for techs. Yes pulls at once and OK only selects. Any
    ''' other result disposes the picker and keeps the current state.
    ''' </summary>
    Private Sub buttTech_Select_Click(sender As Object, e As EventArgs) Handles buttTech_Select.Click
        Dim Auto_Pull As Boolean = False
        Dim sFrm As New frm_Tech_Selection

        Select Case sFrm.ShowDialog()
            Case DialogResult.Yes
                'get my calls
                Auto_Pull = True
            Case DialogResult.OK
            Case Else
                sFrm.Dispose()
                Exit Sub
        End Select

        'reset to display that there is no location
        Target_Location = Nothing

        ' Selected_Tech is read before the dialog is disposed, and Get_Name below is called on it.
        Target_Tech = sFrm.Selected_Tech
        sFrm.Dispose()
        buttLocation_Selection.Text = "Select Location"
        buttTech_Select.Text = Target_Tech.Get_Name

        If Auto_Pull Then Pull_Range()
    End Sub

#End Region

#Region "  ---------------  Accounting Items / RESP / Settings  ---------------  "
    ''' <summary>
    ''' Only text that resolves to a known location changes anything, and unmatched text keeps the
    ''' current targets. A match clears the tech, as the location button does.
    ''' </summary>
    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        Dim Temp As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
        If Not IsNothing(Temp) Then
            Target_Location = Temp
            Target_Tech = Nothing
            buttTech_Select.Text = "Select Tech"
        End If
    End Sub

    ''' <summary>
    ''' Searches Digital_Invoice_List in order and returns the first builder whose Call_UID matches.
    ''' It returns Nothing when the call has no builder. Both CSV exports call it once per row.
    ''' </summary>
    Private Function get_EI(Call_UID As Guid) As IDSS.EI.Invoice_Builder
        For Each x In Digital_Invoice_List
            If x.Call_UID = Call_UID Then
                Return x
            End If
        Next

        Return Nothing
    End Function


#End Region

#Region "  ---------------  Export Detail  ---------------  "
    Private Sub A101ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles A101ToolStripMenuItem.Click

        ' The header has 28 columns. Each row must append its fields in this exact order and end
        ' with Call ID, which has no trailing comma.
        Dim t As String = "Invoice Number,Tech Sequence,Customer,Parts,Labor,Tax,Inv Amt,Disp Quoted,Cash,Check,CC,Account,Payment Detail,Job Notes,Status,Account Name,Task,Cus Mileage,Vin,PO,Issued On (your time),Mem,PO #,Mileage,VIN,PO #,$,Call ID" & vbNewLine

        Dim Checks_CC_Text As String

        Dim EI As IDSS.EI.Invoice_Builder
        For Each pp In Working_Jobs
            If pp.Process_Flag = Current_View Then
                If Refresh_Pass_Check(pp) Then
                    EI = get_EI(pp.Call_UID)
                    If IsNothing(EI) Then
                        EI = New IDSS.EI.Invoice_Builder
                        EI.Decompile_Closed("")
                    End If

                    t &= pp.InvoiceNum & ","
                    t &= EI.Invoice_Number__Tech & ","
                    ' Inner quotes are doubled, so Bob "Jr" is written as "Bob ""Jr""". This keeps
                    ' commas and quotes inside the name from splitting the field.
                    t &= """" & pp.CustomerName.Replace("""", """""") & ""","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Parts_Total) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Labor_Total) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Tax) & ","
                    ' The Inv Amt column is filled from pp.Payment.
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Quoted) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_Cash) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_Check) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_CC) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_Account) & ","
                    ' Payment Detail joins whichever of check number, card last four and approval
                    ' are present, each followed by two spaces, and is then trimmed. For example,
                    ' check 1042 alone gives "check num: 1042".
                    Checks_CC_Text = ""
                    If Not String.IsNullOrEmpty(EI.Amt_Check_Num) Then
                        Checks_CC_Text &= "check num: " & EI.Amt_Check_Num & "  "
                    End If

                    If Not String.IsNullOrEmpty(EI.Amt_Credit__Last4) Then
                        Checks_CC_Text &= "cc#: " & EI.Amt_Credit__Last4 & "  "
                    End If

                    If Not String.IsNullOrEmpty(EI.Amt_Credit__Approval) Then
                        Checks_CC_Text &= "cc Approval: " & EI.Amt_Credit__Approval & "  "
                    End If


                    t &= """" & Checks_CC_Text.Trim.Replace("""", """""") & ""","

                    ' Job notes and invoice notes are joined by one space. Trim removes that space
                    ' when either side is empty.
                    t &= """" & (pp.Notes & " " & EI.Job_Notes).Trim.Replace("""", """""") & ""","

                    t &= """" & IDSS.Calls.details.Status(pp.Status) & ""","
                    t &= """" & pp.Account.Replace("""", """""") & ""","
                    t &= """" & pp.Task & ""","
                    t &= """" & EI.Veh_Mileage & ""","
                    t &= """" & EI.Veh_Vin & ""","
                    t &= """" & pp.Acc_PO & ""","
                    ' Issued On uses the dispatch time when the builder's tech invoice number is
                    ' 0, and the invoice creation time otherwise. Both are converted with
                    ' ToLocalTime.
                    If EI.Invoice_Number__Tech = 0 Then
                        t &= pp.Date_Dispatched.ToLocalTime & ","
                    Else
                        t &= EI.GMT_Created.ToLocalTime & ","
                    End If

                    t &= """" & pp.Acc_Mem & ""","
                    t &= """" & pp.Acc_PO & ""","
                    t &= """" & EI.Veh_Mileage & ""","
                    t &= """" & EI.Veh_Vin & ""","
                    t &= """" & pp.Acc_PO & ""","
                    ' The $ column repeats the account payment in currency format. It is left
                    ' blank when the amount is zero.
                    t &= IIf(pp.Payment_Account = 0, "", pp.Payment_Account.ToString("c")) & ","
                    t &= """" & pp.Call_UID.ToString & """"

                    t &= vbNewLine

                End If
            End If
        Next

        ' The finished text is handed to Export_This_CSV__v2 under the tag A101.
        cls_Excel__GridX.Export_This_CSV__v2(t, "A101")

    End Sub
    ''' <summary>
    ''' Fills a new ListView with totals through FixUp_Total_Listview and exports it titled
    ''' Accounting Totals.
    ''' </summary>
    Private Sub TotalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TotalsToolStripMenuItem.Click
        Dim dx As New ListView()
        FixUp_Total_Listview(dx)
        IDSS.Export_PHASEOUT.v2(dx, "Accounting Totals", "", "")
    End Sub
    ''' <summary>
    ''' Flips step mode between "3" and "4", and any value other than "3" becomes "3". Saving
    ''' happens before Setup__Steps, and the same setting picks the target status in
    ''' buttReconcilePending_Click.
    ''' </summary>
    Private Sub StepToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StepToolStripMenuItem.Click
        If My.Settings.Acc_Payroll__Step_Mode = "3" Then
            My.Settings.Acc_Payroll__Step_Mode = "4"
        Else
            My.Settings.Acc_Payroll__Step_Mode = "3"
        End If

        My.Settings.Save()

        Setup__Steps()

    End Sub
    Private Sub TaxPrintFriendlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TaxPrintFriendlyToolStripMenuItem.Click
        Dim dx As New ListView()
        export__Simple_Tax()
    End Sub
    ''' <summary>
    ''' Flips the flag, mirrors it on the menu check, then saves. This toggle saves through
    ''' Settingsx.Accounting.Save, while the later toggles save through Settingsx.Mgr.
    ''' </summary>
    Private Sub PromptToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PromptToolStripMenuItem.Click
        IDSS.Settingsx.Accounting.Prompt_To_Change_On_All_LS = Not IDSS.Settingsx.Accounting.Prompt_To_Change_On_All_LS
        PromptToolStripMenuItem.Checked = IDSS.Settingsx.Accounting.Prompt_To_Change_On_All_LS
        IDSS.Settingsx.Accounting.Save()

    End Sub
    ''' <summary>
    ''' Opens the cloud call search modelessly, passing True to its constructor, and brings it in
    ''' front of this form.
    ''' </summary>
    Private Sub AccountingCallSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountingCallSearchToolStripMenuItem.Click

        Dim xForm As New frm_CallSearch_Cloud(True)
        xForm.Visible = True
        xForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Builds the BA100 CSV with 25 columns. It uses the same row filter, quoting and builder
    ''' fallback as A101.
    ''' </summary>
    Private Sub BA101ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BA101ToolStripMenuItem.Click
        Dim t As String = "Invoice Number,Tech Sequence,Customer,Invoice Status,Receipt Status,Parts,Tax,Labor,Total,Call Status,Disp Quoted,Cash,Check,CC,3rd Party Billed,Payment Detail,Job Notes,Account Name,Task,Cus Mileage,Vin,PO,Issued On (your time),Mem,Call ID" & vbNewLine

        Dim Checks_CC_Text As String

        Dim EI As IDSS.EI.Invoice_Builder
        For Each pp In Working_Jobs
            If pp.Process_Flag = Current_View Then
                If Refresh_Pass_Check(pp) Then

                    EI = get_EI(pp.Call_UID)
                    If IsNothing(EI) Then
                        EI = New IDSS.EI.Invoice_Builder
                        EI.Decompile_Closed("")
                    End If

                    ' Unlike A101, the first column is the builder's location invoice number
                    ' rather than pp.InvoiceNum.
                    t &= EI.Invoice_Number__Loc & ","
                    t &= EI.Invoice_Number__Tech & ","
                    t &= """" & pp.CustomerName.Replace("""", """""") & ""","
                    t &= """" & IDSS.Calls.details.Status(pp.Status) & ""","
                    t &= """" & EI.Status & ""","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Parts_Total) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Tax) & ","
                    ' Here the money order is Parts, Tax, Labor, then Total from pp.Payment, which
                    ' differs from A101.
                    t &= IDSS.Currency.Empty_Or_Money(pp.Labor_Total) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment) & ","
                    t &= """" & IDSS.Calls.details.Status(pp.Status) & ""","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Quoted) & ","

                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_Cash) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_Check) & ","
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_CC) & ","
                    ' The account payment fills the 3rd Party Billed column.
                    t &= IDSS.Currency.Empty_Or_Money(pp.Payment_Account) & ","

                    'CHECK OR CC

                    Checks_CC_Text = ""
                    If Not String.IsNullOrEmpty(EI.Amt_Check_Num) Then
                        Checks_CC_Text &= "check num: " & EI.Amt_Check_Num & "  "
                    End If

                    If Not String.IsNullOrEmpty(EI.Amt_Credit__Last4) Then
                        Checks_CC_Text &= "cc#: " & EI.Amt_Credit__Last4 & "  "
                    End If

                    If Not String.IsNullOrEmpty(EI.Amt_Credit__Approval) Then
                        Checks_CC_Text &= "cc Approval: " & EI.Amt_Credit__Approval & "  "
                    End If


                    t &= """" & Checks_CC_Text.Trim.Replace("""", """""") & ""","

                    t &= """" & (pp.Notes & " " & EI.Job_Notes).Trim.Replace("""", """""") & ""","
                    t &= """" & pp.Account.Replace("""", """""") & ""","
                    t &= """" & pp.Task & ""","

                    t &= """" & EI.Veh_Mileage & ""","
                    t &= """" & EI.Veh_Vin & ""","
                    t &= """" & pp.Acc_PO & ""","
                    If EI.Invoice_Number__Tech = 0 Then
                        t &= pp.Date_Dispatched.ToLocalTime & ","
                    Else
                        t &= EI.GMT_Created.ToLocalTime & ","
                    End If
                    t &= """" & pp.Acc_Mem & ""","
                    t &= """" & pp.Call_UID.ToString & """"

                    t &= vbNewLine

                End If
            End If
        Next

        cls_Excel__GridX.Export_This_CSV__v2(t, "BA100")
    End Sub
    Private Sub FetchCallByIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchCallByIDToolStripMenuItem.Click

        Try
            ' InputBox returns an empty string on Cancel, so cancelling and blank input both
            ' return quietly below.
            Dim Call_ID As String = InputBox("Enter ID").Trim

            If String.IsNullOrEmpty(Call_ID) Then Exit Sub

            Dim zGuid As Guid = mod_General.sGuid(Call_ID)

            ' An ID that does not parse comes back as Guid.Empty. That, and any failure in
            ' Open_Call, is logged with its message and shown to the user.
            If zGuid = Guid.Empty Then
                Throw New Exception("Invalid ID")
            End If

            IDSS.Calls.Storage.Open_Call(zGuid)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex.Message, "Fetch Call", FILE_TAG, False, "")
            MessageBox.Show(ex.Message, "Fetch Call", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


    End Sub
    ''' <summary>
    ''' Double_Click_Default is 1 for fetch and 0 for edit. Both menu checks are set each time so
    ''' only one stays checked.
    ''' </summary>
    Private Sub FetchCallToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchCallToolStripMenuItem.Click
        IDSS.Settingsx.Accounting.Double_Click_Default = 1
        EditCallToolStripMenuItem.Checked = False
        FetchCallToolStripMenuItem.Checked = True
        IDSS.Settingsx.Mgr.Save()
    End Sub
    Private Sub EditCallToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditCallToolStripMenuItem.Click
        IDSS.Settingsx.Accounting.Double_Click_Default = 0
        EditCallToolStripMenuItem.Checked = True
        FetchCallToolStripMenuItem.Checked = False
        IDSS.Settingsx.Mgr.Save()
    End Sub

#End Region

    Private Sub lvCalls_MouseClick(sender As Object, e As MouseEventArgs) Handles lvCalls.MouseClick

    End Sub

    ''' <summary>
    ''' Flips ReCal_On_Pending, mirrors it on the menu check and saves through Settingsx.Mgr.
    ''' </summary>
    Private Sub AutoReCalOnPendingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoReCalOnPendingToolStripMenuItem.Click
        IDSS.Settingsx.Accounting.ReCal_On_Pending = Not IDSS.Settingsx.Accounting.ReCal_On_Pending
        AutoReCalOnPendingToolStripMenuItem.Checked = IDSS.Settingsx.Accounting.ReCal_On_Pending
        IDSS.Settingsx.Mgr.Save()
    End Sub

    ''' <summary>
    ''' Moves taxable amounts to non-taxable for current-view jobs. A job qualifies only if it has
    ''' no tax, nothing already non-taxable and at least one positive taxable amount. For example,
    ''' Labor 80, Parts 20 and Tax 0 become Labor__Non_Tax 80 and Parts__Non_Tax 20, with the
    ''' taxable fields zeroed. Change_Call then runs for that job.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        For Each x In Working_Jobs
            If x.Process_Flag = Current_View Then
                ' After a move the non-taxable fields are no longer zero, so running this again
                ' skips jobs already shifted.
                If x.Tax = 0 AndAlso x.Labor__Non_Tax = 0 AndAlso x.Parts__Non_Tax = 0 AndAlso x.Charged_Surcharge__Non_Tax = 0 Then
                    If x.Labor > 0 Or x.Parts > 0 Or x.Charged_Surcharge > 0 Then
                        x.Labor__Non_Tax = x.Labor
                        x.Labor = 0

                        x.Parts__Non_Tax = x.Parts
                        x.Parts = 0

                        x.Charged_Surcharge__Non_Tax = x.Charged_Surcharge
                        x.Charged_Surcharge = 0


                        Change_Call(x, False)

                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Narrows Working_Jobs to completed CDU jobs with no account, OOA of 0 and HolHaz at or below
    ''' 0 whose quote differs from the location's CDU charge for their time code. It then requests
    ''' the first of them with code 6400.
    ''' </summary>
    Private Sub OOASearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OOASearchToolStripMenuItem.Click
        'We will setup a dim of time codes
        'a quick dim
        Dim cdu_Quote(10) As Decimal
        For i = 0 To 10
            cdu_Quote(i) = 0
        Next

        For Each x In Selected_Location.Services
            If x.Short_Title = "CDU" Then
                For Each zt In x.Detail_List
                    ' If more than one service is titled CDU, later details overwrite earlier ones
                    ' for the same time code.
                    cdu_Quote(zt.Time_Code_ID) = zt.Charge_Full
                Next
            End If
        Next


        'we are going to realign
        Dim nList As New List(Of IDSS.Accounting.ACall__Detail)
        For Each x In Working_Jobs
            If x.Process_Flag = Current_View Then
                If x.Status = Pulsar_Call_Screen.Call_Status.Completed AndAlso x.Task.Contains("CDU") AndAlso String.IsNullOrEmpty(x.Account) AndAlso x.OOA = 0 AndAlso x.HolHaz <= 0 Then
                    ' A TC 3 job quoted 95, where the CDU charge for code 3 is 85, is kept. A job
                    ' quoted 85 is dropped.
                    If x.Quoted <> cdu_Quote(x.TC) Then
                        nList.Add(x)
                    End If
                End If
            End If

        Next

        ' The list is replaced in place, so jobs that do not match leave the working set and
        ' Refresh_DetailList redraws from what remains.
        Working_Jobs.Clear()
        Working_Jobs.AddRange(nList)
        Refresh_DetailList()

        OOA_Search__Tally = 0
        ' Only the first job is requested here. It is taken off the list before the request goes
        ' out, and the tally restarts at 0 just before.
        If Working_Jobs.Count > 0 Then
            Dim temp As IDSS.Accounting.ACall__Detail = Working_Jobs(0)
            Working_Jobs.RemoveAt(0)

            IDSS.WCF_Engine.Send_Data__Phaseout(6400, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Accounting, My_Page_ID, {temp.Target_Table}, Nothing, {temp.Call_UID})
        End If

    End Sub



    ''' <summary>
    ''' The menu check mirrors Disable_Auto_Shift_Non_Taxable, so a checked item means the auto
    ''' shift is disabled.
    ''' </summary>
    Private Sub AutoShiftTaxableToNonTaxableToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoShiftTaxableToNonTaxableToolStripMenuItem.Click
        IDSS.Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable = Not IDSS.Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable
        AutoShiftTaxableToNonTaxableToolStripMenuItem.Checked = IDSS.Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable
        IDSS.Settingsx.Mgr.Save()
    End Sub

    ''' <summary>
    ''' Flips the check by hand and copies it into My_Settings.Treat_Trunk_As_LS. It saves through
    ''' Save_Settings rather than through Settingsx.
    ''' </summary>
    Private Sub TreakTrunkJobsAsLocksmithToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TreakTrunkJobsAsLocksmithToolStripMenuItem.Click
        If TreakTrunkJobsAsLocksmithToolStripMenuItem.Checked Then
            TreakTrunkJobsAsLocksmithToolStripMenuItem.Checked = False
        Else
            TreakTrunkJobsAsLocksmithToolStripMenuItem.Checked = True
        End If

        mod_Local.My_Settings.Treat_Trunk_As_LS = TreakTrunkJobsAsLocksmithToolStripMenuItem.Checked
        Save_Settings()
    End Sub

#Region "  -- Hold Insert Def --  "
    Partial Private Structure strucDeposits_Expenses
        Public Auto_Num As Long
        Public DateTime_Entered As Date
        Public Pay_Period As Date
        Public Action_Type As Byte
        Public Amount_Cash As Double
        Public Entered_By As String
        Public Confirmed_By As String
        Public Confirmed_On As Date
        Public Tech_ID As String
        Public Comments As String
    End Structure
#End Region

    ''' <summary>
    ''' Calls Open_Locations with 1 as the second argument, passing the selected location's ID or 0
    ''' when no location is selected.
    ''' </summary>
    Private Sub buttTaxAreas_Click(sender As Object, e As EventArgs) Handles buttTaxAreas.Click
        If IsNothing(Selected_Location) Then
            IDSS.Location.Locations.Open_Locations(0, 1)
        Else
            IDSS.Location.Locations.Open_Locations(Selected_Location.Loc_ID, 1)
        End If
    End Sub

End Class
