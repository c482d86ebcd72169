' Handles part of the payment entry form. Edits to the group 6–10 invoiced boxes and to the status
' and account lists are written straight into Selected_Call, and the balances and totals are then
' recomputed. A context menu lets the user pick a technician. The add button builds a new
' ACall__Detail from Selected_Call and sends it. Adding needs a tech first, and otherwise opens
' the tech menu. It then checks the balance, a nonzero TC, a task and any future pay-period date
' before sending.
Imports WelroTra.PRIRELOR.Accounting
Imports TCP.IDSS.Core.Library_Password.Mgr
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Graphs
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Inventory
Imports TCP.Core.Network
Imports WelroTra.PRIRELOR.Calls
Imports TCP.Core.Server.Communication.v2
Imports WelroTra.Network
Imports TCP.Core.Server.Communication.v2.Net
Imports Janus.Windows.GridEX
Imports WelroTra.Gen
Imports WelroTra.PRIRELOR
Imports System.Drawing.Printing

Partial Public Class frm_Accounting_payment_7
    Inherits System.Windows.Forms.Form

    Public Delegate Sub New_CallEventHandler(ByVal aCall As WelroTra.PRIRELOR.Accounting.ACall__Detail)
    Public Delegate Sub New_InputEventHandler(ByVal xCall As WelroTra.PRIRELOR.Calls.Call__Detail, cp As WelroTra.PRIRELOR.Calls.Call_Close__Packet)

    ''' <summary>
    ''' Pairs a name with an ID so active techs can be sorted by display name while each menu item
    ''' keeps the ID in its Tag.
    ''' </summary>
    Private Class Per_Selection
        Public Name As String
        Public ID As String
    End Class

    Private Sub txtLB_LG6__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG6__Invoiced.TextChanged
        ' TextChanged also fires when the form fills this box from code, so the focus test limits
        ' the write-back to typing by the user. Cleand turns the text into an amount. The
        ' rebalance runs before Refresh_Totals so the totals see the rebalanced groups.
        If sender.Focused = False Then Return
        Selected_Call.LB_LS_Group_6.Invoiced = WelroTra.PRIRELOR.Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False)
    End Sub

    Private Sub txtLB_LG7__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG7__Invoiced.TextChanged
        If sender.Focused = False Then Return
        Selected_Call.LB_LS_Group_7.Invoiced = WelroTra.PRIRELOR.Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False)
    End Sub

    Private Sub txtLB_LG8__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG8__Invoiced.TextChanged
        If sender.Focused = False Then Return
        Selected_Call.LB_LS_Group_8.Invoiced = WelroTra.PRIRELOR.Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False)
    End Sub

    Private Sub txtLB_LG9__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG9__Invoiced.TextChanged
        If sender.Focused = False Then Return
        Selected_Call.LB_LS_Group_9.Invoiced = WelroTra.PRIRELOR.Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False)
    End Sub

    Private Sub txtLB_LG10__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG10__Invoiced.TextChanged
        If sender.Focused = False Then Return
        Selected_Call.LB_LS_Group_10.Invoiced = WelroTra.PRIRELOR.Currency.Cleand(sender.Text)
        LB_ReBalance()
        Refresh_Totals(False)
    End Sub

    Private Sub buttTask_Selection_Click(sender As Object, e As EventArgs) Handles buttTask_Selection.Click


    End Sub

    Private Sub buttTask_Replace_Click(sender As Object, e As EventArgs) Handles buttTask_Replace.Click

    End Sub

    Private Sub buttChangeTech_MouseUp(sender As Object, e As MouseEventArgs) Handles buttChangeTech.MouseUp
        Change_Tech(sender, e.Location)
    End Sub


    ''' <summary>
    ''' Lists techs who are active and reportable for Selected_Location. Picking one calls
    ''' menuTech__Change with the ID from the item's Tag. loc is relative to sender, as the button's
    ''' MouseUp event supplies it.
    ''' </summary>
    Private Sub Change_Tech(ByVal sender As Object, ByVal loc As Point)

        Dim menu As New ContextMenu
        Dim List As New List(Of Per_Selection)
        Dim PS As Per_Selection

        For Each Per As Personnel__Detail In WelroTra.PRIRELOR.Personnel.Mgr.Personnel_List
            If Per.InActive = True Then Continue For
            If Per.is_Reportable_For(Selected_Location) = False Then Continue For
            PS = New Per_Selection
            PS.Name = Per.Get_Name
            PS.ID = Per.ID
            List.Add(PS)

        Next

        ' Sorting happens before items are added because the menu keeps insertion order.
        List.Sort(Function(x, y) x.Name.CompareTo(y.Name))

        ' The disabled first item works as a heading and can't be clicked.
        menu.MenuItems.Add("Assign Tech").Enabled = False
        menu.MenuItems.Add("-")

        For Each PS In List
            menu.MenuItems.Add(PS.Name, AddressOf menuTech__Change).Tag = PS.ID
        Next


        menu.MenuItems.Add("-")
        ' The last entry explains how a person gets into this list.
        menu.MenuItems.Add("Tech not listed?", AddressOf menuTech__Missing)
        menu.Show(sender, loc)


    End Sub
    Private Sub menuTech__Missing(sender As Object, e As EventArgs)

        MessageBox.Show("Personnel -> Select Tech -> General (tab) -> Opt in Accounting/Reports (lower right corner)", "Tech not flagged")

    End Sub
    Private Sub menuTech__Change(sender As Object, e As EventArgs)
        ' Tag holds the ID stored when the menu was built.
        Dim Tech_ID As String = sender.Tag
        ' Selected_Tech is overwritten before the lookup is checked. An ID that no longer resolves
        ' therefore leaves it Nothing, and the next add click reopens the tech menu.
        Selected_Tech = WelroTra.PRIRELOR.Personnel.Mgr.Get_Per(Tech_ID)

        If IsNothing(Selected_Tech) Then Return
        Selected_Call.TechID = Selected_Tech.ID
        txtTechID.Text = Selected_Tech.Displayed_ID

        txtTechID.BackColor = Color.FromArgb(224, 224, 224)

    End Sub

    Private Sub buttAddNew_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddNew.MouseUp

        ' Without a tech, the click opens the tech menu at the mouse point instead of saving.
        If IsNothing(Selected_Tech) Then Change_Tech(sender, e.Location) : Return

        ' Totals must balance only in Pro_Mode or for LS calls, and the label text "Balanced" is
        ' the signal. The dialog defaults to No, so pressing Enter cancels.
        If (Pro_Mode = True Or Selected_Call.Is_LS) AndAlso lblShort_Over.Text <> "Balanced" Then
            If MessageBox.Show("Your totals do not match.  Continue?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Else
                Return

            End If
        End If

        ' Runs before Compile_v2 so whatever it gathers is part of the new call.
        Collect_Screen()

        Dim aCall As New ACall__Detail

        ' The new call is rebuilt from Selected_Call's compiled form, and the fields below are
        ' then set on aCall.
        aCall.DeCompile_v2(Selected_Call.Compile_v2, True)

        aCall.TechID = Selected_Tech.ID
        aCall.Date_PayPeriod = dtpDate.Value
        ' A fresh Guid gives each added call its own UID, even when several are built from the
        ' same Selected_Call.
        aCall.Call_UID = Guid.NewGuid
        aCall.Date_Dispatched = dtpDispatched.Value

        ' Task spelling is normalized by case-sensitive Replace calls, so order matters.
        ' "tirechange" must become "Tire" before "tire" is handled, or it would end as
        ' "Tirechange". For example, "jump tc" becomes "JS tc" and then "JS Tire".
        aCall.Task = aCall.Task.Replace("Tirechange", "Tire")
        aCall.Task = aCall.Task.Replace("tirechange", "Tire")
        aCall.Task = aCall.Task.Replace("TIRECHANGE", "Tire")
        aCall.Task = aCall.Task.Replace("TIRE", "Tire")
        aCall.Task = aCall.Task.Replace("tire", "Tire")

        aCall.Task = aCall.Task.Replace("Cdu", "CDU")
        aCall.Task = aCall.Task.Replace("cdu", "CDU")

        ' "TC" also matches inside longer words; "tc" matches only as a whole word.
        aCall.Task = aCall.Task.Replace("TC", "Tire")
        aCall.Task = System.Text.RegularExpressions.Regex.Replace(aCall.Task, "\btc\b", "Tire")

        aCall.Task = aCall.Task.Replace("js", "JS")
        aCall.Task = aCall.Task.Replace("Js", "JS")
        aCall.Task = aCall.Task.Replace("Jump", "JS")
        aCall.Task = aCall.Task.Replace("JUMP", "JS")
        aCall.Task = aCall.Task.Replace("jump", "JS")

        aCall.Task = aCall.Task.Replace("PICK", "Pick")
        aCall.Task = aCall.Task.Replace("pick", "Pick")

        aCall.Task = aCall.Task.Replace("Edu", "EDU")
        aCall.Task = aCall.Task.Replace("edu", "EDU")

        aCall.Task = aCall.Task.Replace("LP", "Pick")
        aCall.Task = System.Text.RegularExpressions.Regex.Replace(aCall.Task, "\blp\b", "Pick")

        aCall.Task = aCall.Task.Replace("ls", "LS")
        aCall.Task = aCall.Task.Replace("Ls", "LS")
        aCall.Task = aCall.Task.Replace("Locksmith", "LS")
        aCall.Task = aCall.Task.Replace("locksmith", "LS")
        aCall.Task = aCall.Task.Replace("LOCKSMITH", "LS")

        aCall.Task = aCall.Task.Replace("GAS", "Gas")
        aCall.Task = aCall.Task.Replace("gas", "Gas")
        aCall.Task = aCall.Task.Replace("AIR", "Air")
        aCall.Task = aCall.Task.Replace("air", "Air")

        ' A TC of 0 stops the add and drops open the TC list. aCall is then discarded, so nothing
        ' is sent.
        If aCall.TC = 0 Then cmbTC.Focus() : cmbTC.DroppedDown = True : Return

        ' This test reads txtTask, not the normalized aCall.Task. An empty task opens the task
        ' picker at the click point.
        If String.IsNullOrEmpty(txtTask.Text) Then
            Task_Replace(sender, e.Location, True)
            Return
        End If

        ' Only a future pay-period date asks for confirmation. Yes continues, while No and Cancel
        ' both abort.
        If aCall.Date_PayPeriod > Now Then

            Select Case MessageBox.Show("Entered Date beyond today check: Are you sure you want to change the date to " & aCall.Date_PayPeriod.ToShortDateString & "?", "Date Check", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes

                Case Windows.Forms.DialogResult.No
                    Return

                Case Windows.Forms.DialogResult.Cancel
                    Return
            End Select

        Else

        End If


        ' Disabling the button before the send keeps a second click from submitting the same call
        ' again.
        buttAddNew.Text = "Adding Call, Please Wait.."
        buttAddNew.Enabled = False
        Send_NewCall_v3(aCall)
        buttAccept.Enabled = False

        ' Prepares the next invoice number. Val reads the leading number, so "1005" becomes 1006
        ' and non-numeric text becomes 1.
        txtInvoice.Text = Val(txtInvoice.Text) + 1

    End Sub

    Private Sub cmbAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccount.SelectedIndexChanged
        ' Uses the same focus guard as the text boxes. Pay panels are refreshed before totals.
        If cmbAccount.Focused = False Then Return
        Selected_Call.Account = cmbAccount.Text
        Refresh_Pay_Panels()
        Refresh_Totals(False)
    End Sub

    Private Sub cmbStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStatus.SelectedIndexChanged
        If cmbStatus.Focused = False Then Return
        ' Status is stored as the number GetStatus_Num_v2 maps from the combo text.
        Selected_Call.Status = WelroTra.Gen.Gen.GetStatus_Num_v2(cmbStatus.Text)
        Refresh_Pay_Panels()
        Refresh_Totals(False)

    End Sub

    Private Sub buttShift_NonTax_Click(sender As Object, e As EventArgs) Handles buttShift_NonTax.Click

        ' There is nothing to shift when all three non-tax amounts are zero. Without this return,
        ' the taxable values below would be overwritten with zeros.
        If Selected_Call.Parts__Non_Tax = 0 And Selected_Call.Charged_Surcharge__Non_Tax = 0 And Selected_Call.Labor__Non_Tax = 0 Then Return

        ' Non-tax amounts replace the taxable ones rather than adding to them. For example, Parts
        ' 10 with Parts__Non_Tax 25 ends as Parts 25 and Parts__Non_Tax 0.
        Selected_Call.Parts = Selected_Call.Parts__Non_Tax
        Selected_Call.Charged_Surcharge = Selected_Call.Charged_Surcharge__Non_Tax
        Selected_Call.Labor = Selected_Call.Labor__Non_Tax

        Selected_Call.Parts__Non_Tax = 0
        Selected_Call.Charged_Surcharge__Non_Tax = 0
        Selected_Call.Labor__Non_Tax = 0

        txtSurcharge_LS__Non_Tax.Text = ""
        txtLabor__Non_Tax.Text = ""
        txtParts__Non_Tax.Text = ""

        txtParts.Text = WelroTra.PRIRELOR.Currency.Empty_Or_Money(Selected_Call.Parts)
        txtLabor.Text = WelroTra.PRIRELOR.Currency.Empty_Or_Money(Selected_Call.Labor)
        txtSurcharge_LS.Text = WelroTra.PRIRELOR.Currency.Empty_Or_Money(Selected_Call.Charged_Surcharge)


        ' Labor is rolled again once the amounts have moved.
        Roll_Labor()

    End Sub

    Private Sub ButtStandardRoll_Click(sender As Object, e As EventArgs) Handles buttStandardRoll.Click
        Roll_Labor_Standard()

    End Sub


    Private Sub buttAdd_Auth_Click(sender As Object, e As EventArgs) Handles buttAdd_Auth.Click

    End Sub

End Class
