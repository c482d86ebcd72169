' Handlers on the accounting edit form copy each focused edit of a money field into Selected_Call
' and then call Refresh_Totals, mirror the pay adjustment reason and pay between the RC and LS
' boxes, and on Shown highlight and focus the one section chosen by Targeted_Section. Task menus
' built from Selected_Location.Services carry each service UID in the item Tag. The add, remove
' and replace handlers keep txtTask as dot-joined titles and Task_ID as star-wrapped titles in
' step, and each ends in New_Task_Selected. Edits to the labor breakdown boxes rebalance the
' breakdown before totals are refreshed, and the edit and task handlers all read the shared
' Selected_Call and Selected_Location.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location

Partial Public Class frm_Digital_Accounting__Edit_Item
    Inherits Form


    Private Sub frm_Digital_Accounting__Edit_Item_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches this form from the shared engine's Response event, so responses raised after
        ' the form closes no longer run Connection__Response on it.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response


    End Sub


    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' Only a pick made while the combo has focus acts, so setting the combo from code doesn't
        ' overwrite the call's location.
        If cmbLocation.Focused Then
            Dim L_Detail = IDSS.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
            ' A full name with no matching location leaves both Selected_Location and the call
            ' untouched.
            If IsNothing(L_Detail) Then Exit Sub

            ' Selected_Location changes too, so the task menus built later list the new location's
            ' services.
            Selected_Location = L_Detail
            Selected_Call.Location = L_Detail.Loc_Name
            Selected_Call.Loc_ID = L_Detail.Loc_ID

            Refresh_Selected_Location()
            Refresh_Totals(False, False)
        End If
    End Sub

    Private Sub txtLabor_TextChanged(sender As Object, e As EventArgs) Handles txtLabor.TextChanged
        ' The focus check means only typing in the focused box writes into Selected_Call and
        ' refreshes totals; text set from code while the box lacks focus is ignored here.
        If sender.Focused = False Then Exit Sub

        Selected_Call.Labor = Currency.Cleand(txtLabor.Text.Trim)
        Refresh_Totals(False, False)
    End Sub

    Private Sub txtLabor__Non_Tax_TextChanged(sender As Object, e As EventArgs) Handles txtLabor__Non_Tax.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Labor__Non_Tax = Currency.Cleand(txtLabor__Non_Tax.Text.Trim)
        Refresh_Totals(False, False)
    End Sub

    Private Sub txtParts_TextChanged(sender As Object, e As EventArgs) Handles txtParts.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Parts = Currency.Cleand(txtParts.Text.Trim)
        Refresh_Totals(False, False)
    End Sub

    Private Sub txtParts__Non_Tax_TextChanged(sender As Object, e As EventArgs) Handles txtParts__Non_Tax.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Parts__Non_Tax = Currency.Cleand(txtParts__Non_Tax.Text.Trim)
        Refresh_Totals(False, False)
    End Sub

    Private Sub txtSurcharge_LS_TextChanged(sender As Object, e As EventArgs) Handles txtSurcharge_LS.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Charged_Surcharge = Currency.Cleand(txtSurcharge_LS.Text.Trim)
        Refresh_Totals(False, False)
    End Sub

    Private Sub txtBase_TextChanged(sender As Object, e As EventArgs) Handles txtBase.TextChanged

    End Sub
    Private Sub txtPayAdjust_RC__Reason_TextChanged(sender As Object, e As EventArgs) Handles txtPayAdjust_RC__Reason.TextChanged

    End Sub
    ''' <summary>
    ''' The label is hidden while the reason box is being edited, and on leaving it is shown again
    ''' only when the reason is empty.
    ''' </summary>
    Private Sub txtPayAdjust_RC__Reason_GotFocus(sender As Object, e As EventArgs) Handles txtPayAdjust_RC__Reason.Enter
        lblPay_Adjust__RC.Visible = False

    End Sub
    Private Sub txtPayAdjust_RC__Reason_LostFocus(sender As Object, e As EventArgs) Handles txtPayAdjust_RC__Reason.Leave
        If String.IsNullOrEmpty(txtPayAdjust_RC__Reason.Text) Then
            lblPay_Adjust__RC.Visible = True
        Else
            lblPay_Adjust__RC.Visible = False
        End If

        ' Copies the reason into the LS box on leave so both panels hold the same reason; setting
        ' Text from code doesn't fire the other box's Leave, so the copy doesn't bounce back.
        txtPayAdjust_LS__Reason.Text = txtPayAdjust_RC__Reason.Text

    End Sub

    Private Sub lblPay_Adjust__RC_Click(sender As Object, e As EventArgs) Handles lblPay_Adjust__RC.Click
        ' Selecting the box fires its Enter handler, which hides the label.
        txtPayAdjust_RC__Reason.Select()

    End Sub

    Private Sub lblPayAdjust_LS_Click(sender As Object, e As EventArgs) Handles lblPayAdjust_LS.Click
        txtPayAdjust_LS__Reason.Select()
    End Sub

    Private Sub txtPayAdjust_LS__Reason_TextChanged(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Reason.TextChanged

    End Sub
    Private Sub txtPayAdjust_LS__Reason_GotFocus(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Reason.Enter
        lblPayAdjust_LS.Visible = False
    End Sub
    Private Sub txtPayAdjust_LS__Reason_LostFocus(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Reason.Leave
        If String.IsNullOrEmpty(txtPayAdjust_LS__Reason.Text) Then
            lblPayAdjust_LS.Visible = True
        Else
            lblPayAdjust_LS.Visible = False
        End If


        ' Mirror of the RC copy, so whichever panel was left last sets the reason for both.
        txtPayAdjust_RC__Reason.Text = txtPayAdjust_LS__Reason.Text

    End Sub

    Private Sub txtPayAdjust_RC__Pay_Leave(sender As Object, e As EventArgs) Handles txtPayAdjust_RC__Pay.Leave

        ' Pay amounts are mirrored the same way on leave, as raw text with no parsing.
        txtPayAdjust_LS__Pay.Text = txtPayAdjust_RC__Pay.Text

    End Sub

    Private Sub txtPayAdjust_LS__Pay_Leave(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Pay.Leave
        txtPayAdjust_RC__Pay.Text = txtPayAdjust_LS__Pay.Text
    End Sub

    ''' <summary>
    ''' One handler serves twelve text boxes; in targeted mode Enter accepts the changes at once,
    ''' otherwise Enter does nothing here.
    ''' </summary>
    Private Sub txtOOA_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOOA.KeyDown, txtName.KeyDown, txtInvoice.KeyDown, txtSurcharge_LS__Non_Tax.KeyDown, txtLabor__Non_Tax.KeyDown, txtParts__Non_Tax.KeyDown, txtTax.KeyDown, txtSurcharge_LS.KeyDown, txtParts.KeyDown, txtLabor.KeyDown, txtCostofGoods.KeyDown, txtSurcharge_RS.KeyDown

        If Me.Targeted_Mode_Enabled AndAlso e.KeyCode = Keys.Enter Then
            Me.Accept_Changes()
        End If
    End Sub

    Private Sub frm_Accounting_payment_7_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Color Targeted Section
        If Targeted_Mode_Enabled Then
            'Set routing and select for targeted update
            Select Case Targeted_Section
                ' Each case colours its fields yellow and selects the first one with all its text
                ' highlighted, so typing replaces it; a value of 3 or any other unlisted number
                ' highlights nothing.
                Case 1 'OOA
                    txtOOA.BackColor = Color.Yellow
                    txtOOA.Select()
                    txtOOA.SelectAll()
                ' All payment codes (2, 12, 13, 14 and 15) colour the same four payment boxes and
                ' differ only in which box gets focus; 2 and 12 both start in cash.
                Case 2 'Paid

                    txtCash.BackColor = Color.Yellow
                    txtCheck.BackColor = Color.Yellow
                    txtCreditCard.BackColor = Color.Yellow
                    txtAccount.BackColor = Color.Yellow

                    txtCash.Select()
                    txtCash.SelectAll()
                Case 4 'Name
                    txtName.BackColor = Color.Yellow
                    txtName.Select()
                    txtName.SelectAll()
                Case 5 'Tax
                    txtTax.BackColor = Color.Yellow
                    txtTax.Select()
                    txtTax.SelectAll()
                Case 6 'Parts (Taxable and Non Taxable)
                    txtParts.BackColor = Color.Yellow
                    txtParts__Non_Tax.BackColor = Color.Yellow
                    txtParts.Select()
                    txtParts.SelectAll()
                Case 7 'Labor
                    txtLabor.BackColor = Color.Yellow
                    txtLabor__Non_Tax.BackColor = Color.Yellow
                    txtLabor.Select()
                    txtLabor.SelectAll()
                Case 8 'Surcharge
                    txtSurcharge_LS.BackColor = Color.Yellow
                    txtSurcharge_LS.Select()
                    txtSurcharge_LS.SelectAll()

                Case 9 'COG
                    txtCostofGoods.BackColor = Color.Yellow
                    txtCostofGoods.Select()
                    txtCostofGoods.SelectAll()
                Case 10 'Date
                    dtpDate.Select()

                    ' Alt+Down sent to the focused DateTimePicker opens its drop-down calendar, so
                    ' the date can be picked straight away.
                    SendKeys.Send("%{DOWN}")


                Case 11 'Invoice
                    txtInvoice.Select()
                    txtInvoice.BackColor = Color.Yellow
                    txtInvoice.SelectAll()
                Case 12 'CASH
                    txtCash.BackColor = Color.Yellow
                    txtCheck.BackColor = Color.Yellow
                    txtCreditCard.BackColor = Color.Yellow
                    txtAccount.BackColor = Color.Yellow

                    txtCash.Select()
                    txtCash.SelectAll()
                Case 13 'Credit Card
                    txtCash.BackColor = Color.Yellow
                    txtCheck.BackColor = Color.Yellow
                    txtCreditCard.BackColor = Color.Yellow
                    txtAccount.BackColor = Color.Yellow

                    txtCreditCard.Select()
                    txtCreditCard.SelectAll()

                Case 14 'Account
                    txtCash.BackColor = Color.Yellow
                    txtCheck.BackColor = Color.Yellow
                    txtCreditCard.BackColor = Color.Yellow
                    txtAccount.BackColor = Color.Yellow

                    txtAccount.Select()
                    txtAccount.SelectAll()
                Case 15 'Check
                    txtCash.BackColor = Color.Yellow
                    txtCheck.BackColor = Color.Yellow
                    txtCreditCard.BackColor = Color.Yellow
                    txtAccount.BackColor = Color.Yellow

                    txtCheck.Select()
                    txtCheck.SelectAll()

            End Select

            'End Need For Section.
            Targeted_Section = 0
        End If
    End Sub

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged


    End Sub

    Private Sub txtInvoice_TextChanged(sender As Object, e As EventArgs) Handles txtInvoice.TextChanged

    End Sub

    Private Sub txtSurcharge_LS__Non_Tax_TextChanged(sender As Object, e As EventArgs) Handles txtSurcharge_LS__Non_Tax.TextChanged
        ' Same focus guard and write-then-refresh sequence as the other charge boxes.
        If sender.Focused = False Then Exit Sub

        Selected_Call.Charged_Surcharge__Non_Tax = Currency.Cleand(txtSurcharge_LS__Non_Tax.Text.Trim)
        Refresh_Totals(False, False)


    End Sub

#Region " Task Change "

    ''' <summary>
    ''' The menu is rebuilt on every mouse-up from the current location's services, and each item's
    ''' Tag holds the service UID that the chosen Add, Remove or Replace handler reads back. Whether
    ''' a service is selected is judged by substring search of txtTask.
    ''' </summary>
    Private Sub buttTask_Selection_MouseUp(sender As Object, e As MouseEventArgs) Handles buttTask_Selection.MouseUp
        'What task to add. Work with button 
        Dim cM As New ContextMenu()


        For Each p In Selected_Location.Services
            If p.Short_Title = "CDU" Then
                ' CDU is also a substring of EDU.CDU, so plain CDU counts as selected only when
                ' EDU.CDU is absent. Example: with txtTask "EDU.CDU", CDU fails the first test,
                ' the inner test finds EDU.CDU, and CDU is offered as a Replace instead of an Add,
                ' so the two aren't combined.
                If txtTask.Text.Contains(p.Short_Title) AndAlso (Not txtTask.Text.Contains("EDU.CDU")) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = p.UID
                Else
                    If txtTask.Text.Contains("EDU.CDU") Then
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID
                    Else
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Add_Task).Tag = p.UID
                    End If
                End If

            ElseIf p.Short_Title = "Pick" Then
                ' Pick follows the same rule as CDU, checked against EDU.Pick.
                If txtTask.Text.Contains(p.Short_Title) AndAlso (Not txtTask.Text.Contains("EDU.Pick")) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = p.UID
                Else
                    If txtTask.Text.Contains("EDU.Pick") Then
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID
                    Else
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Add_Task).Tag = p.UID
                    End If

                End If


            ElseIf p.Short_Title = "EDU.CDU" Then
                ' With EDU.CDU absent but CDU present, choosing EDU.CDU replaces the whole task;
                ' for example "LS.CDU" becomes just "EDU.CDU".
                If txtTask.Text.Contains(p.Short_Title) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = p.UID
                Else
                    If txtTask.Text.Contains("CDU") Then
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID
                    Else
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Add_Task).Tag = p.UID
                    End If
                End If


            ElseIf p.Short_Title = "EDU.Pick" Then
                If txtTask.Text.Contains(p.Short_Title) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = p.UID
                Else
                    If txtTask.Text.Contains("Pick") Then
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID
                    Else
                        cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Add_Task).Tag = p.UID
                    End If
                End If
            Else
                ' Other services are matched by plain substring; with "LS.Pick", a service titled
                ' LS shows as "(Selected)", and clicking it removes it.
                If txtTask.Text.Contains(p.Short_Title) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = p.UID
                Else
                    cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Add_Task).Tag = p.UID
                End If
            End If
        Next

        ' The menu opens at the mouse-up point, relative to the button.
        cM.Show(sender, e.Location)
    End Sub
    Private Sub menuTask__Remove_Task(sender As MenuItem, e As EventArgs)
        ' The two EDU services are matched by their fixed Guids and stripped as whole dotted
        ' tokens before the generic loop runs. Example: "LS.EDU.CDU" loses ".EDU.CDU" and becomes
        ' "LS", and Task_ID "*LS*EDU.CDU*" becomes "*LS*".
        If CType(sender.Tag, Guid) = Service_Header__Detail.EDU_CDU_ID Then
            ' The trailing-dot and leading-dot forms are replaced first so the separator leaves
            ' with the title; the bare form then catches a task that was the only one.
            txtTask.Text = txtTask.Text.Replace("EDU.CDU.", "").Replace(".EDU.CDU", "").Replace("EDU.CDU", "")
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("*EDU.CDU*", "*").Replace("**", "*")
            New_Task_Selected()
            Return
        End If
        If CType(sender.Tag, Guid) = Service_Header__Detail.EDU_Pick_ID Then
            txtTask.Text = txtTask.Text.Replace("EDU.Pick.", "").Replace(".EDU.Pick", "").Replace("EDU.Pick", "")
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("*EDU.Pick*", "*").Replace("**", "*")
            New_Task_Selected()
            Return
        End If

        ' The first service whose UID matches the tag is removed and the method returns; a UID not
        ' among the location's services changes nothing.
        For Each task In Selected_Location.Services
            If task.UID = CType(sender.Tag, Guid) Then
                ' Example: removing Pick from "LS.Pick.CDU" drops "Pick." and leaves "LS.CDU".
                txtTask.Text = txtTask.Text.Replace(task.Short_Title & ".", "").Replace("." & task.Short_Title, "").Replace(task.Short_Title, "")
                Selected_Call.Task = txtTask.Text
                ' Task_ID keeps each title wrapped in stars with shared separators, e.g.
                ' "*LS*Pick*". Replacing "*Pick*" with "*" gives "*LS*", and collapsing "**"
                ' tidies any doubled star left behind. A replaced LS entry holds one dotted token,
                ' "*LS.Pick*", from which Pick leaves "*LS*" and LS leaves "*Pick*".
                Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("*" & task.Short_Title & "*", "*").Replace("*" & task.Short_Title & ".", "*").Replace("." & task.Short_Title & "*", "*").Replace("**", "*")
                New_Task_Selected()
                Return
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shared tail of every add, remove and replace path: tax rules and pay panels are refreshed
    ''' for the new task before totals are recomputed.
    ''' </summary>
    Private Sub New_Task_Selected()
        Refresh_Tax_Rules()
        Refresh_Pay_Panels()

        Refresh_Totals(False, False)
    End Sub
    Private Sub menuTask__Add_Task(sender As MenuItem, e As EventArgs)
        'Adding from the modal
        If CType(sender.Tag, Guid) = Service_Header__Detail.EDU_CDU_ID Then
            ' Titles are dot-joined, and only the first task goes in without a leading dot.
            If String.IsNullOrEmpty(txtTask.Text) Then
                'this is first
                txtTask.Text = "EDU.CDU"

            Else

                txtTask.Text &= ".EDU.CDU"
            End If

            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID &= "*EDU.CDU*"

            New_Task_Selected()
            Return
        End If

        If CType(sender.Tag, Guid) = Service_Header__Detail.EDU_Pick_ID Then
            If String.IsNullOrEmpty(txtTask.Text) Then
                'this is first
                txtTask.Text = "EDU.Pick"

            Else

                txtTask.Text &= ".EDU.Pick"
            End If

            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID &= "*EDU.Pick*"

            New_Task_Selected()
            Return
        End If

        ' Other services are looked up by UID in the current location; an unmatched UID adds
        ' nothing.
        For Each task In Selected_Location.Services
            If task.UID = CType(sender.Tag, Guid) Then
                If String.IsNullOrEmpty(txtTask.Text) Then
                    'this is first
                    txtTask.Text = task.Short_Title

                Else

                    txtTask.Text &= "." & task.Short_Title
                End If
                Selected_Call.Task = txtTask.Text


                ' Example: Task_ID "*LS*" plus "*Pick*" gives "*LS**Pick*", and collapsing the
                ' doubled star yields "*LS*Pick*"; from an empty Task_ID the result is "*Pick*".
                Selected_Call.Task_ID &= "*" & task.Short_Title & "*"
                Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("**", "*")

                New_Task_Selected()
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replacing discards every current task, setting txtTask and Task_ID to a single entry.
    ''' </summary>
    Private Sub menuTask__Replace_Task(sender As MenuItem, e As EventArgs)
        If CType(sender.Tag, Guid) = Service_Header__Detail.EDU_CDU_ID Then
            txtTask.Text = "EDU.CDU"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*EDU.CDU*"

            New_Task_Selected()
            Return
        End If
        ' The LS variants use fixed Guids and fixed titles, and a dotted title such as "LS.Pick"
        ' is stored as one star token, "*LS.Pick*", not as two.
        If CType(sender.Tag, Guid) = Service_Header__Detail.LS_Single Then
            txtTask.Text = "LS"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*" & txtTask.Text & "*"

            New_Task_Selected()
            Return
        End If
        If CType(sender.Tag, Guid) = Service_Header__Detail.LS_Pick Then
            txtTask.Text = "LS.Pick"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*" & txtTask.Text & "*"

            New_Task_Selected()
            Return
        End If
        If CType(sender.Tag, Guid) = Service_Header__Detail.LS_Batt Then
            txtTask.Text = "LS.Bat"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*" & txtTask.Text & "*"

            New_Task_Selected()
            Return
        End If

        If CType(sender.Tag, Guid) = Service_Header__Detail.EDU_Pick_ID Then
            txtTask.Text = "EDU.Pick"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*EDU.Pick*"

            New_Task_Selected()
            Return
        End If



        ' Any other service replaces the task with its own short title, found by UID in the
        ' current location.
        For Each task In Selected_Location.Services
            If task.UID = CType(sender.Tag, Guid) Then
                txtTask.Text = task.Short_Title
                Selected_Call.Task = txtTask.Text


                Selected_Call.Task_ID = "*" & txtTask.Text & "*"


                New_Task_Selected()
                Return
            End If
        Next
    End Sub
    Private Sub buttTask_Replace_MouseUp(sender As Object, e As MouseEventArgs) Handles buttTask_Replace.MouseUp

        ' The replace button opens the menu without the disabled title row.
        Task_Replace(sender, e.Location, False)

    End Sub

    Private Sub Task_Replace(sender As Object, loc As Point, Include_Title As Boolean)
        Dim cM As New ContextMenu()

        ' With Include_Title, a disabled "Select Task" row and a separator head the menu.
        If Include_Title Then
            cM.MenuItems.Add("Select Task").Enabled = False
            cM.MenuItems.Add("-")
        End If


        For Each p In Selected_Location.Services
            If p.Short_Title = "CDU" Then
                If txtTask.Text.Contains(p.Short_Title) AndAlso (Not txtTask.Text.Contains("EDU.CDU")) Then
                    ' A service already in the task is listed disabled with no handler, so every
                    ' clickable item routes to Replace.
                    cM.MenuItems.Add(p.Short_Title & " (Selected)").Enabled = False

                Else

                    cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID

                End If


            ElseIf p.Short_Title = "Pick" Then
                ' Pick counts as selected only when the match isn't part of EDU.Pick or LS.Pick,
                ' so with "LS.Pick" plain Pick stays clickable.
                If txtTask.Text.Contains(p.Short_Title) AndAlso (Not txtTask.Text.Contains("EDU.Pick")) AndAlso (Not txtTask.Text.Contains("LS.Pick")) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)").Enabled = False
                Else

                    cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID
                End If


            ElseIf p.Short_Title = "Bat" Then
                ' Bat likewise ignores a match that is part of LS.Bat.
                If txtTask.Text.Contains(p.Short_Title) AndAlso (Not txtTask.Text.Contains("LS.Bat")) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)").Enabled = False
                Else

                    cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID
                End If


            Else
                If txtTask.Text.Contains(p.Short_Title) Then
                    cM.MenuItems.Add(p.Short_Title & " (Selected)").Enabled = False
                Else

                    cM.MenuItems.Add(p.Short_Title, AddressOf menuTask__Replace_Task).Tag = p.UID
                End If
            End If
        Next

        cM.Show(sender, loc)

    End Sub

#End Region

#Region " Call Data "
    Private Sub LB_ReBalance()

        'If service labor is the same value as the total invoiced service labor don't rerun balance breakdown. this is in place because of error with rounding 
        If Selected_Call.Labor_Breakdown__Total_Invoiced() = Selected_Call.Labor_Total Then Return


        ' After the rebalance this method rewrites only the service-labor box, from
        ' LB_Service_Labor.Invoiced; the component box being typed in is left as entered.
        Selected_Call.Labor_Breakdown__ReBalance()
        txtLB_SL__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_Service_Labor.Invoiced)
    End Sub

    Private Sub txtLB_OOA__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_OOA__Invoiced.TextChanged
        ' Same focus guard as the charge boxes. The component is written first, then the breakdown
        ' is rebalanced, so Refresh_Totals runs after the rebalance.
        If sender.Focused = False Then Exit Sub

        Selected_Call.LB_OOA.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()


        Refresh_Totals(False, False)
    End Sub

    Private Sub txtLB_Hol__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_Hol__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub


        ' Same write, rebalance and refresh sequence, for LB_HolHaz.
        Selected_Call.LB_HolHaz.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()


        Refresh_Totals(False, False)
    End Sub

    Private Sub txtLB_LG1__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG1__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub


        ' Same sequence, for LB_LS_Group_1.
        Selected_Call.LB_LS_Group_1.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()


        Refresh_Totals(False, False)
    End Sub

    Private Sub txtLB_LG2__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG2__Invoiced.TextChanged
        If sender.Focused = False Then Exit Sub


        ' Same sequence, for LB_LS_Group_2.
        Selected_Call.LB_LS_Group_2.Invoiced = Currency.Cleand(sender.Text)
        LB_ReBalance()


        Refresh_Totals(False, False)
    End Sub
#End Region

End Class
