Imports System.Web
Imports System.Web.Script.Serialization
Imports System.Windows
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR

Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the location selection from scratch: lid 0 means gid names a location group whose
    ''' Location_IDs all become selected, and otherwise the single location lid is selected. Either
    ''' way a 2012 request for the selected IDs over Selected_Date__Start..End is sent and the title
    ''' is updated. An unknown group or location exits after the lists and tech have already been
    ''' reset, leaving nothing selected.
    ''' </summary>
    Private Sub Select_This_Location(lid As Long, gid As Guid)
        Selected_Loc_IDs.Clear()
        gxTech_List.ClearItems()

        Reset_Tech()
        Reset_Tech_List()

        If lid = 0 Then
            Dim lg As Master_Account.Location_Group__Detail = Selected_MA.get_Loc_Group(gid)
            If IsNothing(lg) Then Exit Sub

            Selected_Loc_IDs.AddRange(lg.Location_IDs.ToArray)
            ' The first data array carries the date range as Date_TS.SDT strings plus the master
            ' account number; the second carries the location IDs being summarised.
            WCF_Engine.SendData(2012, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Date_TS.SDT(Selected_Date__Start), Date_TS.SDT(Selected_Date__End), Selected_MA.AutoNum}, lg.Location_IDs.ToArray, Nothing)
            lblTitle.Text = lg.Title
        Else
            Dim L As Location.Location__Detail = IDSS.Location.Locations.Get_Location(lid)
            If IsNothing(L) Then Exit Sub

            Selected_Loc_IDs.Add(lid)
            WCF_Engine.SendData(2012, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Date_TS.SDT(Selected_Date__Start), Date_TS.SDT(Selected_Date__End), Selected_MA.AutoNum}, {lid}, Nothing)
            lblTitle.Text = L.Loc_Name__Full
        End If

        ' Once a selection is made, location browsing is locked and the search button is shown.
        buttLocationSearch.Visible = True
        gxLocs.Enabled = False
    End Sub

    ''' <summary>
    ''' Whole days are used: From 3 Mar and To 5 Mar become 3 Mar 00:00:00.000 through 5 Mar
    ''' 23:59:59.998, so calls late on the last day are included.
    ''' </summary>
    Private Sub buttNewDateRange_Click(sender As Object, e As EventArgs) Handles buttNewDateRange.Click
        Selected_Date__Start = New Date(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0, 0)
        Selected_Date__End = New Date(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59, 998)


        ' A custom range drops any remembered pay period, so zero IDs are saved before the
        ' pay-period state is cleared below.
        Settingsx.Accounting.Last_PP_ID = 0
        Settingsx.Accounting.Last_PP_Year = 0
        Settingsx.Mgr.Save()

        buttDate_Range.Text = "Date Range: " & dtpFrom.Value.Date & " - " & dtpTo.Value.Date

        PP_Actived(False)
        Selected_Pay_Period = Nothing
        Selected_PP_Drop_Header = Nothing
        Refresh_Set_PP_Button()
        ' New_Date_Range runs after Selected_PP_Drop_Header has been set to Nothing, so its
        ' pay-period branch is skipped on this path.
        New_Date_Range()
    End Sub


    ''' <summary>
    ''' Applies Selected_Date__Start/End to the rest of the form and re-requests whatever the
    ''' current tab shows. Both range buttons are disabled here and are not re-enabled in this
    ''' method.
    ''' </summary>
    Private Sub New_Date_Range()
        Filtered_Location = 0
        LocationToolStripMenuItem.DropDownItems.Clear()

        Date_Selection__Start = Selected_Date__Start
        Date_Selection__End = Selected_Date__End

        ' Saved as two SDT strings joined by a comma. The values come from the pickers rather than
        ' from the widened Selected dates.
        My.Settings.AP__Last_DateRange = Date_TS.SDT(dtpFrom.Value) & "," & Date_TS.SDT(dtpTo.Value)
        My.Settings.Save()

        buttDate_Range.Visible = True
        pNewDateRange.Visible = False
        buttSet_PayPeriod.Visible = True

        gxTech_List.ClearItems()

        buttSet_PayPeriod.Enabled = False
        buttDate_Range.Enabled = False

        If Not IsNothing(Selected_PP_Drop_Header) Then
            PP_Actived(True)
            txtNotes.Text = Selected_PP_Drop_Header.Notes
        End If

        Refresh_Locations()

        ' The details and deposits tabs re-pull calls for the selected tech, and the header tab
        ' re-sends the location summary (2012). With no tech or no locations selected, nothing is
        ' requested.
        If TabControl1.SelectedTab.Name = tpDetails.Name Or TabControl1.SelectedTab.Name = tpDepositsAndExpenses.Name Then
            If Not IsNothing(Selected_Tech) Then

                lblTitle.Text = ""
                Pull_Calls__Start()
            End If
        ElseIf TabControl1.SelectedTab.Name = tpHeader.Name Then
            If Selected_Loc_IDs.Count > 0 Then
                Reset_Tech()
                WCF_Engine.SendData(2012, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Date_TS.SDT(Selected_Date__Start), Date_TS.SDT(Selected_Date__End), Selected_MA.AutoNum}, Selected_Loc_IDs.ToArray, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One switch for the controls that only apply once a pay period is chosen.
    ''' </summary>
    Private Sub PP_Actived(isActive As Boolean)
        txtNotes.Enabled = isActive
        buttConfirmer.Enabled = isActive
        pDate_Selection.Visible = isActive
    End Sub

    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        ' Pay-period handling lives in Reports.Settings_Mgr, which receives the combo and both
        ' date pickers.
        Reports.Settings_Mgr.Pay_Peroid__Run(cmbPP, dtpTo, dtpFrom)
    End Sub

    ''' <summary>
    ''' Uses only the first selected row. A PID unknown to Personnel.Mgr still gets a pull, through
    ''' a placeholder detail named "Stored User " plus the PID.
    ''' </summary>
    Private Sub gxTechs_SelectionChanged(sender As Object, e As EventArgs) Handles gxTech_List.SelectionChanged
        If gxTech_List.SelectedItems.Count = 0 Then Exit Sub

        Dim Tech As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(CStr(gxTech_List.SelectedItems(0).GetRow.Cells("PID").Value))
        If IsNothing(Tech) Then
            Tech = New Personnel.Personnel__Detail
            Tech.Display_Name = "Stored User " & gxTech_List.SelectedItems(0).GetRow.Cells("PID").Value
            Tech.ID = gxTech_List.SelectedItems(0).GetRow.Cells("PID").Value
        End If

        ' The combo shows the name when it lists it, otherwise the raw ID.
        ' cmbTech_SelectedIndexChanged ignores such changes unless the combo has focus.
        If cmbTech.Items.Contains(Tech.Get_Name) Then
            cmbTech.Text = Tech.Get_Name()
        Else
            cmbTech.Text = Tech.ID
        End If

        Location_Search_Mode = False
        ' Order matters: Selected_Tech must be set before Pull_Calls__Start, which reads its ID
        ' when sending request 7000, and Pull_Calls__Next reads it again for each range.
        Selected_Tech = Tech
        Refresh_Selected_Per()
        Pull_Calls__Start()
        TabControl1.SelectTab(tpDetails)
    End Sub

    Private Sub cmbTech_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTech.SelectedIndexChanged
        ' Only user-driven changes proceed, so text set from code does not start a second pull.
        If cmbTech.Focused = False Then Exit Sub

        Dim TextS As String = cmbTech.Text
        If String.IsNullOrEmpty(TextS) Then Exit Sub

        Try
            ' The text can be either an ID or a display name. The first person matching either one
            ' wins, and the rest are not checked.
            For Each tech In Personnel.Mgr.Personnel_List
                If tech.ID = TextS Or tech.Get_Name = TextS Then

                    Selected_Tech = tech
                    Location_Search_Mode = False
                    Refresh_Selected_Per()
                    Pull_Calls__Start()
                    TabControl1.SelectTab(tpDetails)
                    Exit Sub
                End If
            Next
        Finally

        End Try
    End Sub

    Private Sub Refresh_Selected_Per()
        If IsNothing(Selected_Tech) Then Exit Sub

        If Selected_Tech.Payroll_Pro_List.Count = 0 AndAlso Not String.IsNullOrEmpty(Selected_Tech.Payroll_Settings) Then
            Selected_Tech.Decompile_Payroll_Settings()
        End If
    End Sub

    ''' <summary>
    ''' Location-mode pull: it fetches calls for every tech at Selected_Loc_IDs, so the Tech column
    ''' is forced visible and Selected_Tech is cleared. Pull_Calls__Next sends 5024 per range while
    ''' Location_Search_Mode is True.
    ''' </summary>
    Private Sub Pull_Location__Start()
        gxDetails.RootTable.Columns("Tech").Visible = True

        Location_Search_Mode = True
        Selected_Tech = Nothing
        Filter__Tax_Areas.Clear()

        ' The combo is cleared so no stale tech shows. These controls stay disabled until
        ' Pull_Calls__Next finds the queue empty.
        cmbTech.Enabled = False
        cmbTech.Text = ""
        cmbTech.SelectedText = ""
        cmbTech.SelectedItem = Nothing
        gxTech_List.SelectedItems.Clear()

        gxTech_List.Enabled = False
        gxLocs.Enabled = False
        cmbMasterAccount.Enabled = False

        ' Splits the picker range into ranges queued in Pull_Request, here limited to the selected
        ' locations; the 4 is passed as given.
        Call_Storage.Build_Pull_Range_No_Time(dtpFrom.Value, dtpTo.Value, Pull_Request, 4, Selected_Loc_IDs)

        ' An empty queue means no range could be built, so the controls are re-enabled here
        ' because no response will arrive to do it.
        If Pull_Request.Count = 0 Then
            Loggingx.Logger.Record("Date Range Mismatch", "Pull Calls", FILE_TAG, False, "")
            cmbTech.Enabled = True
            gxTech_List.Enabled = True
            gxLocs.Enabled = True
            cmbMasterAccount.Enabled = True
            Exit Sub
        End If

        ' Maximum equals the queued count and each Pull_Calls__Next dequeue adds one, so the bar
        ' fills as ranges are requested.
        pbProgress.Minimum = 0
        pbProgress.Value = 0
        pbProgress.Maximum = Pull_Request.Count
        pbProgress.Visible = True

        ' Pulled_Jobs dedups call UIDs across every range of this pull, so both lists are cleared
        ' before the first request.
        Pulled_Jobs.Clear()
        Working_Jobs.Clear()

        ' Sends only the first range; later ranges go out as responses are decoded.
        Pull_Calls__Next()

        Selected_Date__Start = New Date(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0, 0)
        Selected_Date__End = New Date(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59, 998)

        TabControl1.SelectTab(1)

        ' Builds "id1,id2," with a trailing comma for request 7090, from the personnel at the
        ' selected locations.
        Dim TechStr As String = ""
        For Each tech In Personnel.Mgr.get_Personnel(Selected_Loc_IDs, False, 0, False)
            TechStr &= tech.ID & ","
        Next

        WCF_Engine.SendData(7090, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {TechStr, Date_TS.SDT(Selected_Date__Start), Date_TS.SDT(Selected_Date__End)}, {Selected_MA.AutoNum}, Nothing)
    End Sub

    ''' <summary>
    ''' Tech-mode pull over the picker range. Selected_Tech must be set, since its ID is sent with
    ''' 7000 at the end. Without a master account, only the column visibility changes.
    ''' </summary>
    Private Sub Pull_Calls__Start()
        gxDetails.RootTable.Columns("Tech").Visible = Settingsx.Accounting.Column__Tech_Assigned

        If IsNothing(Selected_MA) Then Exit Sub

        Filter__Tax_Areas.Clear()

        cmbTech.Enabled = False
        gxTech_List.Enabled = False
        gxLocs.Enabled = False
        cmbMasterAccount.Enabled = False

        ' Same queue build as the location pull, but without a location list.
        Call_Storage.Build_Pull_Range_No_Time(dtpFrom.Value, dtpTo.Value, Pull_Request, 4)

        If Pull_Request.Count = 0 Then
            Loggingx.Logger.Record("Date Range Mismatch", "Pull Calls", FILE_TAG, False, "")
            cmbTech.Enabled = True
            gxTech_List.Enabled = True
            gxLocs.Enabled = True
            cmbMasterAccount.Enabled = True
            Exit Sub
        End If

        pbProgress.Minimum = 0
        pbProgress.Value = 0
        pbProgress.Maximum = Pull_Request.Count
        pbProgress.Visible = True

        Pulled_Jobs.Clear()
        Working_Jobs.Clear()

        Pull_Calls__Next()

        ' Rebuilt after the first range is sent, with the same whole-day widening as the
        ' date-range button.
        Selected_Date__Start = New Date(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0, 0)
        Selected_Date__End = New Date(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59, 998)

        WCF_Engine.SendData(7000, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Selected_Tech.ID, Date_TS.SDT(Selected_Date__Start), Date_TS.SDT(Selected_Date__End)}, Nothing, Nothing)
    End Sub

    Private Sub Pull_Calls__Next()
        If Pull_Request.Count = 0 Then
            pbProgress.Visible = False
            cmbTech.Enabled = True
            gxTech_List.Enabled = True
            gxLocs.Enabled = True
            cmbMasterAccount.Enabled = True
            Pull_Calls__Finished()
            Exit Sub
        End If

        Dim PR As Call_Storage.Pull_Range__Detail = Pull_Request.Dequeue

        ' The cap keeps Value within Maximum if the queue grew after the bar was sized.
        If pbProgress.Value < pbProgress.Maximum Then pbProgress.Value += 1


        ' Location mode sends the range's own Target_Location (5024), and tech mode sends
        ' Selected_Tech.ID (5021). Both pass Target_Table as text and the master account number.
        If Location_Search_Mode = True Then
            WCF_Engine.SendData(5024, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Date_TS.SDT(PR.Start_Date), Date_TS.SDT(PR.End_Date), PR.Target_Location, PR.Target_Table.ToString}, {Selected_MA.AutoNum}, Nothing)
        Else
            WCF_Engine.SendData(5021, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Date_TS.SDT(PR.Start_Date), Date_TS.SDT(PR.End_Date), Selected_Tech.ID, PR.Target_Table.ToString}, {Selected_MA.AutoNum}, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Normalises one call before display: it zeroes tiny payments, applies the account, fills the
    ''' labour breakdown, clears OOA where configured, and applies tax rules and auth adjustments. l
    ''' and DontTax are ByRef: l caches the last location across calls, and DontTax is set True when
    ''' the call's service is Never_Tax.
    ''' </summary>
    Private Sub Calls__Full_Sweep(ByRef w As Accounting.ACall__Detail, ByRef l As Location.Location__Detail, ByRef DontTax As Boolean, Optional Already_Ran As Boolean = False)
        ' Anything at or below 0.009, including negatives, is treated as no payment; for example,
        ' 0.004 becomes 0.
        If w.Payment_Cash <= 0.009 Then w.Payment_Cash = 0
        If w.Payment_Account <= 0.009 Then w.Payment_Account = 0
        If w.Payment_Check <= 0.009 Then w.Payment_Check = 0
        If w.Payment_CC <= 0.009 Then w.Payment_CC = 0

        ' An unprocessed call with an account but no account payment gets Apply_Account only when
        ' its status is Complete or GOA.
        If w.Process_Flag = False AndAlso Not String.IsNullOrEmpty(w.Account) Then
            If w.Payment_Account = 0 AndAlso (w.Status = Accounting.ACall__Status.Complete Or w.Status = Accounting.ACall__Status.GOA) Then
                Apply_Account(w)
            End If
        End If

        ' Without breakdown items, the breakdown is derived, and service labour is what remains
        ' after OOA and HolHaz. For example, Labor_Total 120, OOA 20 and HolHaz 10 give 90 service
        ' labour.
        If String.IsNullOrEmpty(w.Labor_Breakdown_Items) Then
            ' An unbalanced call with no labour first takes its whole Payment as Labor.
            If w.is_Balanced = False AndAlso w.Labor_Total = 0 Then
                w.Labor = w.Payment
            End If

            w.LB_Service_Labor.Invoiced = w.Labor_Total - (w.OOA + w.HolHaz)
            w.LB_OOA.Invoiced = w.OOA
            w.LB_HolHaz.Invoiced = w.HolHaz
        End If

        ' When the setting is on, accounts that do not charge the going rate have every OOA field
        ' zeroed. A call with no account, or whose account is not found, keeps its OOA.
        If Settingsx.Accounting.Clear_OOA_On_Accounts__Non_Public = True AndAlso (w.OOA > 0 Or w.LB_OOA.Invoiced > 0) AndAlso Not String.IsNullOrEmpty(w.Account) Then
            Dim a As Accountsx.Account__Detail = Accounts.Get_Account(w.Loc_ID, w.Account)
            If Not IsNothing(a) Then
                If a.Charge_Going_Rate = False Then
                    w.OOA = 0
                    w.OOA_Paid = 0
                    w.LB_OOA.Invoiced = 0
                End If
            End If
        End If

        w.Labor_Breakdown__ReBalance()

        ' The location is fetched only when Loc_ID changes, so a run of calls at one location
        ' costs one lookup. A missing location becomes an empty detail, so l is never Nothing for
        ' the checks below.
        If l.Loc_ID <> w.Loc_ID Then
            l = IDSS.Location.Locations.Get_Location(w.Loc_ID)
            If IsNothing(l) Then l = New Location.Location__Detail
        End If

        Dim S As mod_Location.TC_Service__Detail
        If l.Loc_ID > 0 Then
            S = l.get_Service(w.Task, w.TC)
            If Not IsNothing(S) Then
                ' Always_Tax adjusts with the extra True argument, and this can run in addition to
                ' the Tax_Everything adjustment below.
                If S.Always_Tax = True Then
                    Pull_Calls__Decompile__Adjust_Numbers(w, True)
                End If
                If S.Never_Tax = True Then
                    DontTax = True
                End If
            End If
        Else
            S = Nothing
        End If

        ' Tax_When_Parts and Tax_Only_Parts share the same test here: adjust only if the call has
        ' parts and no tax yet. Any other style adds nothing.
        If Settingsx.Accounting.Tax_Everything = True Or l.Tax_Style = TAX.Tax_Types.Tax_Everything Then
            Pull_Calls__Decompile__Adjust_Numbers(w)
        ElseIf l.Tax_Style = TAX.Tax_Types.Tax_When_Parts Then
            If w.Parts > 0 AndAlso w.Tax = 0 Then
                Pull_Calls__Decompile__Adjust_Numbers(w)
            End If
        ElseIf l.Tax_Style = TAX.Tax_Types.Tax_Only_Parts Then
            If w.Parts > 0 AndAlso w.Tax = 0 Then
                Pull_Calls__Decompile__Adjust_Numbers(w)
            End If
        End If

        'check if it had already auth payments, if it did and it wasn't applied we need to run it through again.
        If w.reapply_Auth_Adj_Payments(Auth_Adjustments) = False AndAlso Already_Ran = False Then
            ' Already_Ran limits this to one extra full pass, so a call whose auth payments still
            ' are not applied does not recurse again.
            Calls__Full_Sweep(w, l, DontTax, True)
        End If

        ' This runs last so the Lanmenix figures overwrite everything the sweep computed.
        If w.contains_Auth_Adj("Lanmenix") = True Then Lanmenix_Cleanup(w, l)
    End Sub

    ''' <summary>
    ''' l is used here only for its Loc_ID, to find the location's outsourced account.
    ''' </summary>
    Private Sub Lanmenix_Cleanup(ByRef w As Accounting.ACall__Detail, ByRef l As Location.Location__Detail)
        ' Cleanup needs all three: a Lanmenix adjustment defined, an active "Lanmenix-Outsourced"
        ' account at the location, and a nonzero Lanmenix payment on the call.
        Dim Ajx As Accounting.Auth_Adjustment_Item__Detail = get_Auth_Adj("Lanmenix")
        If IsNothing(Ajx) Then Exit Sub

        Dim a As Accountsx.Account__Detail = Accounts.Get_Account(l.Loc_ID, "Lanmenix-Outsourced")
        If IsNothing(a) Then Exit Sub
        If a.Account_Active = False Then Exit Sub

        Dim Lanmenix_Auth_payment As Accounting.Auth_Adjustment_Item__Detail = w.get_Auth("Lanmenix")
        If IsNothing(Lanmenix_Auth_payment) Then Exit Sub
        If Lanmenix_Auth_payment.Amount = 0 Then Exit Sub

        ' The original fields are kept in the notes before they are zeroed. The whole Lanmenix amount
        ' then becomes both the account payment and the labour.
        w.Move_All_Fields_Into_Notes()

        ' For example, a 150 Lanmenix payment leaves Payment_Account 150 and Labor 150, with every
        ' cash, card, check, parts, cost and non-tax field set to 0.
        w.Payment_Account = Lanmenix_Auth_payment.Amount
        w.Payment_Cash = 0
        w.Payment_CC = 0
        w.Payment_Check = 0
        w.Parts = 0
        w.Cost_of_Goods = 0
        w.Labor = Lanmenix_Auth_payment.Amount
        w.Labor__Non_Tax = 0

        w.Parts__Non_Tax = 0
        w.Account = "Lanmenix-Outsourced"

        w.remove_Auth_Adj("Lanmenix")
    End Sub


    ''' <summary>
    ''' Decodes a cloud response holding one or more calls. Location-mode pulls skip the sweep and
    ''' pay calculation, so their figures stay as received.
    ''' </summary>
    Private Sub Pull_Calls__Decompile__Cloud(r As WCF_Engine.Request_Details, Optional Only_A_Single As Boolean = True)
        Try
            Dim str As String = r.Results
            Dim PP As Integer
            If Only_A_Single = True Then PP = sInt(r.s(0)) Else PP = sInt(r.s(3))
            Dim J As New Accounting.ACall__Detail
            Dim L As New Location.Location__Detail
            L.Loc_ID = 0

            Dim LoadedTechs As New List(Of Personnel.Personnel__Detail)

            While Not String.IsNullOrEmpty(str)
                Dim Tech_Existing As Boolean = False
                J = New Accounting.ACall__Detail
                J.DeCompile_v2(str, True)
                If J.Call_UID = Guid.Empty Then Continue While

                ' The literal text "null" from the response is turned into an empty string.
                If J.Tax_Area = "null" Then J.Tax_Area = ""
                If J.Pay_Adj_Type = "null" Then J.Pay_Adj_Type = ""

                ' A UID already in Pulled_Jobs is skipped, so overlapping ranges add each call
                ' once.
                If Pulled_Jobs.Contains(J.Call_UID) = False Then
                    Pulled_Jobs.Add(J.Call_UID)


                    If J.Payment_Cash <= 0.009 Then J.Payment_Cash = 0
                    If J.Payment_Account <= 0.009 Then J.Payment_Account = 0
                    If J.Payment_Check <= 0.009 Then J.Payment_Check = 0
                    If J.Payment_CC <= 0.009 Then J.Payment_CC = 0


                    If Location_Search_Mode = False Then
                        If J.Process_Flag = False Then
                            ' Tech_Existing is passed as the DontTax argument and is reset to
                            ' False for each call.
                            Calls__Full_Sweep(J, L, Tech_Existing)
                            Accounting.Payroll.Calculate_Pay_Pro(J)
                        End If
                    End If


                    ' LoadedTechs caches the people found for this response only, so each TechID
                    ' costs at most one Personnel.Mgr lookup per response. An unknown ID leaves
                    ' TechName empty.
                    If Not String.IsNullOrEmpty(J.TechID) Then
                        For Each tech In LoadedTechs
                            If tech.ID = J.TechID Then
                                J.TechName = tech.get_Name__Internal
                                Exit For
                            End If
                        Next

                        If String.IsNullOrEmpty(J.TechName) Then
                            Dim Newtech As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(J.TechID)
                            If Not IsNothing(Newtech) Then
                                LoadedTechs.Add(Newtech)
                                J.TechName = Newtech.get_Name__Internal
                            End If
                        End If
                    End If

                    Working_Jobs.Add(J)
                End If
            End While

            ' A single-call response refreshes the list and focuses the last call decoded. A range
            ' response continues the chain with the next range.
            If Only_A_Single = True Then
                Refresh_Detail_List(False, False)
                Refresh_Detail_Totals()
                Focus_Call(J.Call_UID)
            Else
                Pull_Calls__Next()
            End If
        Catch ex As Exception
            ' An exception is logged and swallowed. Pull_Calls__Next is then not called, so a
            ' range pull stops with the controls still disabled.
            Loggingx.Logger.Record(ex, "Pull Calls Decompile Cloud", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the cloud variant, this always sweeps unprocessed calls, whatever the mode. It runs
    ''' no auth-adjustment re-run, Lanmenix step or tech-name lookup, and fills labour from payment
    ''' whenever Labor_Total is 0.
    ''' </summary>
    Private Sub Pull_Calls__Decompile(r As WCF_Engine.Request_Details, Only_A_Single As Boolean)
        Try
            Dim str As String = r.Results
            Dim PP As Integer
            If Only_A_Single = True Then PP = sInt(r.s(0)) Else PP = sInt(r.s(3))
            Dim J As New Accounting.ACall__Detail
            Dim L As New Location.Location__Detail
            L.Loc_ID = 0

            While Not String.IsNullOrEmpty(str)
                J = New Accounting.ACall__Detail
                J.DeCompile_v2(str, True)
                If J.Call_UID = Guid.Empty Then Continue While

                If J.Tax_Area = "null" Then J.Tax_Area = ""
                If J.Pay_Adj_Type = "null" Then J.Pay_Adj_Type = ""

                If Pulled_Jobs.Contains(J.Call_UID) = False Then
                    Pulled_Jobs.Add(J.Call_UID)


                    If J.Payment_Cash <= 0.009 Then J.Payment_Cash = 0
                    If J.Payment_Account <= 0.009 Then J.Payment_Account = 0
                    If J.Payment_Check <= 0.009 Then J.Payment_Check = 0
                    If J.Payment_CC <= 0.009 Then J.Payment_CC = 0


                    ' Processed calls are added as received. Unprocessed ones go through the
                    ' inline sweep below, then through Calculate_Pay_Pro.
                    If J.Process_Flag = False Then
                        If J.InvoiceNum = 2674 Then
                            J.InvoiceNum = J.InvoiceNum
                        End If


                        If J.Process_Flag = False AndAlso Not String.IsNullOrEmpty(J.Account) Then
                            If J.Payment_Account = 0 AndAlso (J.Status = Accounting.ACall__Status.Complete Or J.Status = Accounting.ACall__Status.GOA) Then
                                Apply_Account(J)
                            End If
                        End If

                        If String.IsNullOrEmpty(J.Labor_Breakdown_Items) Then
                            If J.Labor_Total = 0 Then
                                J.Labor = J.Payment
                            End If

                            J.LB_Service_Labor.Invoiced = J.Labor_Total - (J.OOA + J.HolHaz)
                            J.LB_OOA.Invoiced = J.OOA
                            J.LB_HolHaz.Invoiced = J.HolHaz
                        End If

                        J.Labor_Breakdown__ReBalance()

                        ' Same one-entry location cache as Calls__Full_Sweep, replaced by an empty
                        ' detail when the location is not found.
                        If L.Loc_ID <> J.Loc_ID Then
                            L = IDSS.Location.Locations.Get_Location(J.Loc_ID)
                            If IsNothing(L) Then L = New Location.Location__Detail
                        End If


                        Dim S As mod_Location.TC_Service__Detail

                        If L.Loc_ID > 0 Then
                            S = L.get_Service(J.Task, J.TC)
                            If Not IsNothing(S) Then
                                If S.Always_Tax = True Then
                                    Pull_Calls__Decompile__Adjust_Numbers(J, True)
                                End If
                                If S.Never_Tax = True Then
                                End If
                            End If
                        Else
                            S = Nothing
                        End If

                        ' The tax rules match Calls__Full_Sweep, except that a Never_Tax service
                        ' changes nothing here.
                        If Settingsx.Accounting.Tax_Everything = True Or L.Tax_Style = TAX.Tax_Types.Tax_Everything Then
                            Pull_Calls__Decompile__Adjust_Numbers(J)
                        ElseIf L.Tax_Style = TAX.Tax_Types.Tax_When_Parts Then
                            If J.Parts > 0 AndAlso J.Tax = 0 Then
                                Pull_Calls__Decompile__Adjust_Numbers(J)
                            End If
                        ElseIf L.Tax_Style = TAX.Tax_Types.Tax_Only_Parts Then
                            If J.Parts > 0 AndAlso J.Tax = 0 Then
                                Pull_Calls__Decompile__Adjust_Numbers(J)
                            End If
                        End If

                        Accounting.Payroll.Calculate_Pay_Pro(J)
                    End If

                    Working_Jobs.Add(J)
                End If
            End While

            ' As in the cloud decoder, this either refreshes and focuses or continues the range
            ' chain; an exception skips both.
            If Only_A_Single = True Then
                Refresh_Detail_List(False, False)
                Refresh_Detail_Totals()
                Focus_Call(J.Call_UID)
            Else
                Pull_Calls__Next()
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Pull Calls Decompile", FILE_TAG, False)
        End Try
    End Sub


End Class
