''' <summary>
''' The job editor's controls that frm_Accounting_payment_7 (the screen it was forked from) handles
''' the same way: labor groups 3 to 10, the tech menu, adding a new job, account and status changes,
''' and moving non-taxed amounts back to taxed.
''' </summary>
Partial Public Class frm_Digital_Accounting__Edit_Item
    Inherits System.Windows.Forms.Form

#Region "Labor groups"
    ' Only typing writes back; text set by code arrives unfocused and is ignored.
    Private Sub txtLB_LG3__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG3__Invoiced.TextChanged
        ' sender is typed Object, so Focused and Text here are resolved by late binding at run
        ' time; each handler in this region is wired to a single text box, so sender is always
        ' that box.
        If sender.Focused = False Then Exit Sub
        ' Currency.Cleand turns the typed text into the value stored on group 3. Groups 4 to 10
        ' below repeat the same three steps, each against its own text box and LB_LS_Group field,
        ' so a new group needs its own copy of the handler.
        Selected_Call.LB_LS_Group_3.Invoiced = Currency.Cleand(sender.Text)
        ' LB_ReBalance runs before Refresh_Totals, so whatever it changes on the call is already
        ' in place when the totals are redrawn.
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
    Private Sub txtLB_LG4__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG4__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub
        Selected_Call.LB_LS_Group_4.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
    Private Sub txtLB_LG5__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG5__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub
        Selected_Call.LB_LS_Group_5.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
    Private Sub txtLB_LG6__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG6__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub
        Selected_Call.LB_LS_Group_6.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
    Private Sub txtLB_LG7__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG7__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub
        Selected_Call.LB_LS_Group_7.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
    Private Sub txtLB_LG8__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG8__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub
        Selected_Call.LB_LS_Group_8.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
    Private Sub txtLB_LG9__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG9__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub
        Selected_Call.LB_LS_Group_9.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
    Private Sub txtLB_LG10__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG10__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub
        Selected_Call.LB_LS_Group_10.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False, False)
    End Sub
#End Region

#Region "Tech"
    ''' <summary>
    ''' A name and ID pair that lives only while the tech menu is built: the name is used for
    ''' sorting and the caption, and the ID is stored in the menu item's Tag.
    ''' </summary>
    Private Class Per_Selection
        Public Name As String
        Public ID As String
    End Class

    ''' <summary>
    ''' e.Location is relative to the button, and Change_Tech shows the menu on sender at that
    ''' point, so the menu opens where the mouse was released.
    ''' </summary>
    Private Sub buttChangeTech_MouseUp(sender As Object, e As MouseEventArgs) Handles buttChangeTech.MouseUp
        Change_Tech(sender, e.Location)
    End Sub

    ''' <summary>
    ''' The active personnel reportable for the job's location, by name.
    ''' </summary>
    Private Sub Change_Tech(ByVal sender As Object, ByVal loc As Point)
        Dim menu As New ContextMenu
        Dim List As New List(Of Per_Selection)
        For Each P As Personnel.Personnel__Detail In Personnel.Mgr.Personnel_List
            ' Inactive people and those not reportable for Selected_Location are both left out;
            ' the "Tech not listed?" item covers the second case.
            If P.InActive = True Then Continue For
            If P.is_Reportable_For(Selected_Location) = False Then Continue For
            List.Add(New Per_Selection With {.Name = P.Get_Name, .ID = P.ID})
        Next
        ' Sorted by display name using String.CompareTo, which compares by culture rather than by
        ' raw character code.
        List.Sort(Function(x, y) x.Name.CompareTo(y.Name))

        ' The disabled first item serves as a title, and each "-" item is drawn as a separator
        ' line.
        menu.MenuItems.Add("Assign Tech").Enabled = False
        menu.MenuItems.Add("-")
        For Each PS In List
            ' Only the ID travels with the item, in Tag; menuTech__Change reads it back with CStr
            ' and looks the person up again.
            menu.MenuItems.Add(PS.Name, AddressOf menuTech__Change).Tag = PS.ID
        Next
        menu.MenuItems.Add("-")
        menu.MenuItems.Add("Tech not listed?", AddressOf menuTech__Missing)
        ' With no matching personnel the menu still opens, showing only the title, the separators
        ' and the "Tech not listed?" entry.
        menu.Show(sender, loc)
    End Sub
    Private Sub menuTech__Missing(sender As Object, e As EventArgs)
        MessageBox.Show("Personnel -> Select Tech -> General (tab) -> Opt in Accounting/Reports (lower right corner)", "Tech not flagged")
    End Sub
    Private Sub menuTech__Change(sender As Object, e As EventArgs)
        ' If Get_Per finds no one for the ID, the handler returns and nothing on the screen or the
        ' call changes.
        Dim Tech As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(CStr(sender.Tag))
        If IsNothing(Tech) Then Return
        ' Selected_Tech is what buttAddNew_MouseUp checks; once it is set, Add New goes ahead
        ' instead of opening this menu.
        Selected_Tech = Tech
        Selected_Call.TechID = Tech.ID
        txtTechID.Text = Tech.Displayed_ID
        txtTechID.BackColor = Color.FromArgb(224, 224, 224)
    End Sub
#End Region

#Region "New job"
    ''' <summary>
    ''' Sends the screen as a new job for the chosen tech (New_Input answers), as the payment screen
    ''' does; with no tech yet, the tech menu opens instead.
    ''' </summary>
    Private Sub buttAddNew_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddNew.MouseUp
        ' With no tech chosen, the menu opens at the click point and nothing is sent, so the user
        ' has to press Add New again after picking a tech.
        If IsNothing(Selected_Tech) Then Change_Tech(sender, e.Location) : Return

        ' The check compares the label's text with the exact word "Balanced". The default button
        ' is No, so answering No or pressing Enter stops the add.
        If lblShort_Over.Text <> "Balanced" Then
            If MessageBox.Show("Your totals do not match.  Continue?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return
        End If

        ' Collect_Screen runs before Selected_Call is compiled below, so the new job is built from
        ' whatever it leaves on Selected_Call.
        Collect_Screen()

        Dim aCall As New Accounting.ACall__Detail
        ' aCall is filled from Selected_Call's compiled form. The next lines then overwrite its
        ' tech, pay-period date and dispatch date, and give it a new Call_UID.
        aCall.DeCompile_v2(Selected_Call.Compile_v2, True)
        aCall.TechID = Selected_Tech.ID
        aCall.Date_PayPeriod = dtpDate.Value
        aCall.Call_UID = Guid.NewGuid
        aCall.Date_Dispatched = dtpDispatched.Value

        ' A TC of 0 counts as no time code: the combo is focused and dropped open, nothing is
        ' sent, and Add New must be pressed again.
        If aCall.TC = 0 Then cmbTC.Focus() : cmbTC.DroppedDown = True : Return
        If String.IsNullOrEmpty(txtTask.Text) Then
            ' An empty task opens the task chooser at the click point instead of sending.
            Task_Replace(sender, e.Location, True)
            Return
        End If
        ' The test includes the time of day, so any pay-period value later than this moment asks
        ' for confirmation. Only Yes continues; No and Cancel both stop the add.
        If aCall.Date_PayPeriod > Now Then
            If MessageBox.Show("Entered Date beyond today check: Are you sure you want to change the date to " & aCall.Date_PayPeriod.ToShortDateString & "?", "Date Check", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Return
        End If

        ' The button is disabled before sending, so a second click cannot start another send of
        ' the same screen.
        buttAddNew.Text = "Adding Call, Please Wait.."
        buttAddNew.Enabled = False
        Send_NewCall_v3(aCall)
        buttAccept.Enabled = False

        ' Val reads only the leading number. For example, "1041" becomes "1042", while text with
        ' no leading digits reads as 0 and becomes "1".
        txtInvoice.Text = Val(txtInvoice.Text) + 1
    End Sub
#End Region

#Region "Account, status and tax"
    Private Sub cmbAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccount.SelectedIndexChanged
        ' Changes made by code while the screen is filled are not focused and are skipped.
        If cmbAccount.Focused = False Then Return
        ' The account is stored as the combo's displayed text, then the pay panels and totals are
        ' redrawn in that order.
        Selected_Call.Account = cmbAccount.Text
        Refresh_Pay_Panels()
        Refresh_Totals(False, False)
    End Sub

    Private Sub cmbStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStatus.SelectedIndexChanged
        If cmbStatus.Focused = False Then Return
        ' The status is stored as the number that GetStatus_Num_v2 returns for the displayed
        ' status text.
        Selected_Call.Status = WelroTra.Gen.Gen.GetStatus_Num_v2(cmbStatus.Text)
        Refresh_Pay_Panels()
        Refresh_Totals(False, False)
    End Sub

    ''' <summary>
    ''' Moves the non-taxed parts, surcharge and labor back into the taxed fields (replacing them)
    ''' and rolls labor again; nothing happens when all three are zero.
    ''' </summary>
    Private Sub buttShift_NonTax_Click(sender As Object, e As EventArgs) Handles buttShift_NonTax.Click
        ' The check uses And, so all three comparisons are evaluated; a single nonzero non-taxed
        ' field, such as parts of 12.50, is enough to go on.
        If Selected_Call.Parts__Non_Tax = 0 And Selected_Call.Charged_Surcharge__Non_Tax = 0 And Selected_Call.Labor__Non_Tax = 0 Then Return

        ' Each taxed field is overwritten, not added to. For example, Parts 40 with Parts__Non_Tax
        ' 12.50 ends as Parts 12.50 and Parts__Non_Tax 0.
        Selected_Call.Parts = Selected_Call.Parts__Non_Tax
        Selected_Call.Charged_Surcharge = Selected_Call.Charged_Surcharge__Non_Tax
        Selected_Call.Labor = Selected_Call.Labor__Non_Tax
        Selected_Call.Parts__Non_Tax = 0
        Selected_Call.Charged_Surcharge__Non_Tax = 0
        Selected_Call.Labor__Non_Tax = 0

        ' The non-taxed boxes are blanked, and the taxed boxes are reshown from the values just
        ' moved, before labor is rolled.
        txtSurcharge_LS__Non_Tax.Text = ""
        txtLabor__Non_Tax.Text = ""
        txtParts__Non_Tax.Text = ""
        txtParts.Text = Currency.Empty_Or_Money(Selected_Call.Parts)
        txtLabor.Text = Currency.Empty_Or_Money(Selected_Call.Labor)
        txtSurcharge_LS.Text = Currency.Empty_Or_Money(Selected_Call.Charged_Surcharge)

        Roll_Labor()
    End Sub

    Private Sub buttStandardRoll_Click(sender As Object, e As EventArgs) Handles buttStandardRoll.Click
        Roll_Labor_Standard()
    End Sub

    ''' <summary>
    ''' Sets labor to the location's full price for the job's task at its time code.
    ''' </summary>
    Private Sub buttSetLabor_Click(sender As Object, e As EventArgs) Handles buttSetLabor.Click
        If IsNothing(Selected_Location) Then Exit Sub
        ' Appending "" turns a Nothing task into an empty string before the service lookup.
        Dim S As mod_Location.TC_Service__Detail = Selected_Location.get_Service(Selected_Call.Task & "", Selected_Call.TC)
        ' When the location has no service for this task and TC, a message is shown and labor is
        ' left as it was.
        If IsNothing(S) Then MessageBox.Show("No price is set for this task and TC.", "Set Labor") : Exit Sub
        ' Charge_Full replaces any labor already typed; the Decimal conversion matches the Labor
        ' field.
        Selected_Call.Labor = CDec(S.Charge_Full)
        txtLabor.Text = Currency.Empty_Or_Money(Selected_Call.Labor)
        Refresh_Totals(False, False)
    End Sub
#End Region

#Region "Authorized adjustments"
    ''' <summary>
    ''' A right click on an adjustment offers the same removal as the remove button.
    ''' </summary>
    Private Sub gxAA_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAA.MouseUp
        ' The menu opens only on a right click with at least one adjustment selected. Its caption
        ' is taken from the remove button, so both read the same.
        If e.Button <> MouseButtons.Right OrElse gxAA.SelectedItems.Count = 0 Then Exit Sub
        Dim m As New ContextMenu
        ' A lambda wraps AA__Remove_Item because that method does not have the event handler
        ' signature a menu item expects.
        m.MenuItems.Add(buttRemove_Auth.Text, Sub() AA__Remove_Item())
        m.Show(gxAA, e.Location)
    End Sub
#End Region

End Class
