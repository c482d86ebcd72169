' Handles the payment form's adjustment, task and labor-breakdown inputs, and pushes each edit
' into Selected_Call before recomputing the totals. Reason and pay-adjust boxes exist twice, an RC
' copy and an LS copy, and each one copies its text to its twin when it loses focus. Task menus
' tag each item with a service UID. The handlers then rewrite both the dot-joined txtTask text and
' the star-delimited Selected_Call.Task_ID, and finish through New_Task_Selected. TextChanged
' handlers act only while their box has focus, so text set by code does not loop back into the
' model. In targeted mode, Shown highlights one section, and Enter in the listed boxes accepts the
' changes.
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.VisualBasic.ApplicationServices
Imports WelroTra.PRIRELOR

Partial Public Class frm_Accounting_payment_7 : Inherits System.Windows.Forms.Form

#Region "Code_Unlocked"

#Region "Totals Fees"

#Region "Totals Fees Inputs"
    ''' <summary>
    ''' On leaving, the grey label reappears as a placeholder only when the box is empty. The text
    ''' is then mirrored into the LS reason box so both panels carry the same reason whichever one
    ''' was edited.
    ''' </summary>
    Private Sub txtPayAdjust_RC__Reason_LostFocus(sender As Object, e As System.EventArgs) Handles txtPayAdjust_RC__Reason.Leave
        If String.IsNullOrEmpty(txtPayAdjust_RC__Reason.Text) Then lblPay_Adjust__RC.Visible = True Else lblPay_Adjust__RC.Visible = False
        txtPayAdjust_LS__Reason.Text = txtPayAdjust_RC__Reason.Text
    End Sub
    ''' <summary>
    ''' The label sits over the empty reason box, so a click on it is forwarded as focus to the box
    ''' beneath.
    ''' </summary>
    Private Sub lblPay_Adjust__RC_Click(sender As Object, e As EventArgs) Handles lblPay_Adjust__RC.Click


        txtPayAdjust_RC__Reason.Select()
    End Sub
    ''' <summary>
    ''' Same forwarding for the LS panel's placeholder label.
    ''' </summary>
    Private Sub lblPayAdjust_LS_Click(sender As Object, e As EventArgs) Handles lblPayAdjust_LS.Click

        txtPayAdjust_LS__Reason.Select()

    End Sub

    Private Sub txtPayAdjust_LS__Reason_TextChanged(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Reason.TextChanged

    End Sub

    ''' <summary>
    ''' Entering the LS box hides its placeholder so it does not cover the typed text.
    ''' </summary>
    Private Sub txtPayAdjust_LS__Reason_GotFocus(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Reason.Enter


        lblPayAdjust_LS.Visible = False

    End Sub
    ''' <summary>
    ''' Mirror of the RC handler: restores the placeholder on empty and copies the LS reason back to
    ''' the RC box.
    ''' </summary>
    Private Sub txtPayAdjust_LS__Reason_LostFocus(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Reason.Leave


        If String.IsNullOrEmpty(txtPayAdjust_LS__Reason.Text) Then lblPayAdjust_LS.Visible = True Else lblPayAdjust_LS.Visible = False
        txtPayAdjust_RC__Reason.Text = txtPayAdjust_LS__Reason.Text
    End Sub
    ''' <summary>
    ''' The adjustment amount is copied only on Leave, not per keystroke, so the LS box changes once
    ''' editing in the RC box is finished.
    ''' </summary>
    Private Sub txtPayAdjust_RC__Pay_Leave(sender As Object, e As EventArgs) Handles txtPayAdjust_RC__Pay.Leave


        txtPayAdjust_LS__Pay.Text = txtPayAdjust_RC__Pay.Text
    End Sub
    ''' <summary>
    ''' Reverse copy, LS to RC, so the last box left wins when both were edited.
    ''' </summary>
    Private Sub txtPayAdjust_LS__Pay_Leave(sender As Object, e As EventArgs) Handles txtPayAdjust_LS__Pay.Leave


        txtPayAdjust_RC__Pay.Text = txtPayAdjust_LS__Pay.Text
    End Sub

#End Region
#End Region

#Region "Shown"
    ''' <summary>
    ''' Enter works as an accept shortcut only in targeted mode. Outside it, the key is left to the
    ''' box's normal handling.
    ''' </summary>
    Private Sub txtOOA_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCostofGoods.KeyDown, txtTax.KeyDown, txtLabor.KeyDown, txtParts.KeyDown, txtSurcharge_LS.KeyDown, txtLabor__Non_Tax.KeyDown, txtParts__Non_Tax.KeyDown, txtName.KeyDown, txtInvoice.KeyDown, txtOOA.KeyDown, txtSurcharge_RS.KeyDown, txtSurcharge_LS__Non_Tax.KeyDown
        If Targeted_Mode_Enabled Then
            If e.KeyCode = Keys.Enter Then
                Accept_Changes()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Targeted_Section picks which field to highlight in yellow and focus when the form first
    ''' appears. Sections 2, 12, 13, 14 and 15 all highlight the four payment boxes but focus
    ''' different ones: 2 and 12 cash, 13 credit card, 14 account, 15 check. Values with no case,
    ''' such as 3, leave the form as it is.
    ''' </summary>
    Private Sub frm_Accounting_payment_7_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If Targeted_Mode_Enabled Then

            Select Case Targeted_Section

                Case 1 '**** OOA
                    Me.txtOOA.BackColor = Color.Yellow
                    Me.txtOOA.Select()
                    Me.txtOOA.SelectAll()
                Case 2
                    Me.txtCash.BackColor = Color.Yellow
                    Me.txtCheck.BackColor = Color.Yellow
                    Me.txtCreditCard.BackColor = Color.Yellow
                    Me.txtAccount.BackColor = Color.Yellow

                    Me.txtCash.Select()
                    Me.txtCash.SelectAll()
                Case 4
                    Me.txtName.BackColor = Color.Yellow
                    Me.txtName.Select()
                    Me.txtName.SelectAll()
                Case 5
                    Me.txtTax.BackColor = Color.Yellow
                    Me.txtTax.Select()
                    Me.txtTax.SelectAll()
                Case 6
                    Me.txtParts.BackColor = Color.Yellow
                    Me.txtParts__Non_Tax.BackColor = Color.Yellow
                    Me.txtParts.Select()
                    Me.txtParts.SelectAll()
                Case 7
                    Me.txtLabor.BackColor = Color.Yellow
                    Me.txtLabor__Non_Tax.BackColor = Color.Yellow
                    Me.txtLabor.Select()
                    Me.txtLabor.SelectAll()
                Case 8
                    ' The LS surcharge box is used in Pro_Mode or for LS calls. Every other call
                    ' gets the RS surcharge box.
                    If Pro_Mode Or Selected_Call.Is_LS Then
                        Me.txtSurcharge_LS.BackColor = Color.Yellow
                        Me.txtSurcharge_LS.Select()
                        Me.txtSurcharge_LS.SelectAll()
                    Else
                        Me.txtSurcharge_RS.BackColor = Color.Yellow
                        Me.txtSurcharge_RS.Select()
                        Me.txtSurcharge_RS.SelectAll()
                    End If
                Case 9
                    Me.txtCostofGoods.BackColor = Color.Yellow
                    Me.txtCostofGoods.Select()
                    Me.txtCostofGoods.SelectAll()
                Case 10
                    Me.dtpDate.Select()
                    ' Alt+Down is sent after focusing the date picker, which opens its calendar
                    ' drop-down for immediate picking.
                    SendKeys.Send("%{DOWN}")
                Case 11
                    Me.txtInvoice.Select()
                    Me.txtInvoice.BackColor = Color.Yellow
                    Me.txtInvoice.SelectAll()

                Case 12
                    Me.txtCash.BackColor = Color.Yellow
                    Me.txtCheck.BackColor = Color.Yellow
                    Me.txtCreditCard.BackColor = Color.Yellow
                    Me.txtAccount.BackColor = Color.Yellow

                    Me.txtCash.Select()
                    Me.txtCash.SelectAll()
                Case 13
                    Me.txtCash.BackColor = Color.Yellow
                    Me.txtCheck.BackColor = Color.Yellow
                    Me.txtCreditCard.BackColor = Color.Yellow
                    Me.txtAccount.BackColor = Color.Yellow

                    Me.txtCreditCard.Select()
                    Me.txtCreditCard.SelectAll()
                Case 14
                    Me.txtCash.BackColor = Color.Yellow
                    Me.txtCheck.BackColor = Color.Yellow
                    Me.txtCreditCard.BackColor = Color.Yellow
                    Me.txtAccount.BackColor = Color.Yellow

                    Me.txtAccount.Select()
                    Me.txtAccount.SelectAll()
                Case 15
                    Me.txtCash.BackColor = Color.Yellow
                    Me.txtCheck.BackColor = Color.Yellow
                    Me.txtCreditCard.BackColor = Color.Yellow
                    Me.txtAccount.BackColor = Color.Yellow

                    Me.txtCheck.Select()
                    Me.txtCheck.SelectAll()

            End Select

            ' Cleared once applied, so a stale section is not applied again.
            Targeted_Section = Nothing

        End If

    End Sub
#End Region

#Region "Details Changed"
    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged

    End Sub

    Private Sub txtInvoice_TextChanged(sender As Object, e As EventArgs) Handles txtInvoice.TextChanged

    End Sub
#End Region

#Region "Non-Tax Valus - Input Selected"

#Region "Labor & Surcharge"

    Private Sub txtSurcharge_LS__Non_Tax_TextChanged(sender As Object, e As EventArgs) Handles txtSurcharge_LS__Non_Tax.TextChanged
        ' VB evaluates the comparison before Not, so this reads as "sender is focused". Typing
        ' updates the model, but text written by Refresh_Totals does not re-enter here.
        If Not sender.Focused = False Then
            ' The non-tax surcharge is stored on the call first, so Refresh_Totals reads the new
            ' value.
            Selected_Call.Charged_Surcharge__Non_Tax = Currency.Cleand(Me.txtSurcharge_LS__Non_Tax.Text.Trim)
            Refresh_Totals(False)
        End If
    End Sub


#End Region
#End Region

#Region "buttTask"

    ''' <summary>
    ''' Each location service becomes a menu item. A service already in the task shows "(Selected)"
    ''' and removes it when clicked. A clashing variant replaces the whole task. Anything else is
    ''' appended. Matching is by substring, so "CDU" also matches inside "EDU.CDU". That is why CDU
    ''' and Pick count as selected only when the EDU form (for Pick, also the LS form) is absent.
    ''' </summary>
    Private Sub buttTask_Selection_MouseUp(sender As Object, e As MouseEventArgs) Handles buttTask_Selection.MouseUp

        ' A new menu is built on every click, so the "(Selected)" marks always reflect the current
        ' txtTask text.
        Dim _Menu As New ContextMenu
        For Each S In Selected_Location.Services

            If S.Short_Title = "CDU" Then

                If txtTask.Text.Contains(S.Short_Title) AndAlso Not (txtTask.Text.Contains("EDU.CDU")) Then
                    ' Each item's Tag carries the service UID, which the remove, add and replace
                    ' handlers match against.
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = S.UID
                ElseIf txtTask.Text.Contains("EDU.CDU") Then
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Add_Task).Tag = S.UID
                End If

            ElseIf S.Short_Title = "Pick" Then

                If txtTask.Text.Contains(S.Short_Title) AndAlso Not (txtTask.Text.Contains("EDU.Pick")) AndAlso Not (txtTask.Text.Contains("LS.Pick")) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = S.UID
                ElseIf txtTask.Text.Contains("EDU.Pick") OrElse txtTask.Text.Contains("LS.Pick") Then
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Add_Task).Tag = S.UID
                End If

            ElseIf S.Short_Title = "EDU.CDU" Then

                If txtTask.Text.Contains(S.Short_Title) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = S.UID
                ElseIf txtTask.Text.Contains("CDU") Then
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Add_Task).Tag = S.UID
                End If

            ElseIf S.Short_Title = "EDU.Pick" Then

                If txtTask.Text.Contains(S.Short_Title) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = S.UID
                ElseIf txtTask.Text.Contains("Pick") Then
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Add_Task).Tag = S.UID
                End If

            Else

                If txtTask.Text.Contains(S.Short_Title) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)", AddressOf menuTask__Remove_Task).Tag = S.UID
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Add_Task).Tag = S.UID
                End If

            End If

        Next

        ' Shown at the mouse-up point relative to the button.
        _Menu.Show(sender, e.Location)

    End Sub
    ''' <summary>
    ''' EDU variants are matched by their fixed header IDs first. Every other service is found by
    ''' comparing the Tag with each location service's UID.
    ''' </summary>
    Private Sub menuTask__Remove_Task(sender As MenuItem, e As EventArgs)

        If sender.Tag = IDSS.Location.Service_Header__Detail.EDU_CDU_ID Then

            ' Removal tries "X." first, then ".X", then bare X, so a leading or middle token takes
            ' its trailing dot and a last token takes its leading dot. For example, "Pick.EDU.CDU"
            ' becomes "Pick".
            txtTask.Text = txtTask.Text.Replace("EDU.CDU.", "").Replace(".EDU.CDU", "").Replace("EDU.CDU", "")
            Selected_Call.Task = txtTask.Text
            ' EDU adds append without collapsing stars, so Task_ID can be "*Pick**EDU.CDU*".
            ' Replacing "*EDU.CDU*" gives "*Pick**", and the "**" pass leaves "*Pick*".
            Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("*EDU.CDU*", "*").Replace("**", "*")

            New_Task_Selected() : Exit Sub

        ElseIf sender.Tag = IDSS.Location.Service_Header__Detail.EDU_Pick_ID Then

            txtTask.Text = txtTask.Text.Replace("EDU.Pick.", "").Replace(".EDU.Pick", "").Replace("EDU.Pick", "")
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("*EDU.Pick*", "*").Replace("**", "*")

            New_Task_Selected() : Exit Sub

        End If


        For Each S In Selected_Location.Services

            If S.UID = sender.Tag Then

                ' For example, removing B from "A.B.C" matches "B." and leaves "A.C". Removing C
                ' matches ".C" and leaves "A.B".
                txtTask.Text = txtTask.Text.Replace(S.Short_Title & ".", "").Replace("." & S.Short_Title, "").Replace(S.Short_Title, "")
                Selected_Call.Task = txtTask.Text
                ' For example, removing B from "*A*B*" leaves "*A*", and removing A leaves "*B*".
                ' A replaced LS entry holds one dotted token, "*LS.Pick*": LS leaves "*Pick*".
                Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("*" & S.Short_Title & "*", "*").Replace("*" & S.Short_Title & ".", "*").Replace("." & S.Short_Title & "*", "*").Replace("**", "*")

                ' Exits after the first UID match, so only one service is removed per click.
                New_Task_Selected() : Exit Sub

            End If

        Next

    End Sub
    ''' <summary>
    ''' Every task change ends here. Totals are recomputed last, after the tax rules and pay panels
    ''' have been refreshed for the new task.
    ''' </summary>
    Private Sub New_Task_Selected()

        Refresh_Tax_Rules()
        Refresh_Pay_Panels()
        Refresh_Totals(False)

    End Sub
    ''' <summary>
    ''' Adding appends to the existing task rather than replacing it. An empty task gets the bare
    ''' title, and a non-empty one gets a dot and the title.
    ''' </summary>
    Private Sub menuTask__Add_Task(sender As MenuItem, e As EventArgs)

        If sender.Tag = IDSS.Location.Service_Header__Detail.EDU_CDU_ID Then

            If String.IsNullOrEmpty(txtTask.Text) Then
                txtTask.Text = "EDU.CDU"
            Else
                txtTask.Text += ".EDU.CDU"
            End If
            Selected_Call.Task = txtTask.Text
            ' Appended without the "**" collapse that the general path applies. The removal
            ' handler later cleans up the doubled star.
            Selected_Call.Task_ID += "*EDU.CDU*"

            New_Task_Selected() : Exit Sub

        ElseIf sender.Tag = IDSS.Location.Service_Header__Detail.EDU_Pick_ID Then

            If String.IsNullOrEmpty(txtTask.Text) Then
                txtTask.Text = "EDU.Pick"
            Else
                txtTask.Text += ".EDU.Pick"
            End If
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID += "*EDU.Pick*"

            New_Task_Selected() : Exit Sub

        End If

        For Each S In Selected_Location.Services

            If S.UID = sender.Tag Then

                If String.IsNullOrEmpty(txtTask.Text) Then
                    txtTask.Text = S.Short_Title
                Else
                    txtTask.Text += "." & S.Short_Title
                End If
                Selected_Call.Task = txtTask.Text
                ' For example, "*A*" plus "*B*" gives "*A**B*", and the collapse turns it into
                ' "*A*B*".
                Selected_Call.Task_ID += "*" & S.Short_Title & "*"
                Selected_Call.Task_ID = Selected_Call.Task_ID.Replace("**", "*")

                New_Task_Selected() : Exit Sub

            End If

        Next

    End Sub
    ''' <summary>
    ''' Replacing discards every current token. Both the visible task and Task_ID become exactly one
    ''' service, for example "LS.Bat" and "*LS.Bat*".
    ''' </summary>
    Private Sub menuTask__Replace_Task(sender As MenuItem, e As EventArgs)

        If sender.Tag = IDSS.Location.Service_Header__Detail.EDU_CDU_ID Then
            txtTask.Text = "EDU.CDU"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*EDU.CDU*"

            New_Task_Selected() : Exit Sub

        ElseIf sender.Tag = IDSS.Location.Service_Header__Detail.LS_Single Then
            txtTask.Text = "LS"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*" & txtTask.Text & "*"

            New_Task_Selected() : Exit Sub

        ElseIf sender.Tag = IDSS.Location.Service_Header__Detail.LS_Pick Then
            txtTask.Text = "LS.Pick"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*" & txtTask.Text & "*"

            New_Task_Selected() : Exit Sub

        ElseIf sender.Tag = IDSS.Location.Service_Header__Detail.LS_Batt Then
            txtTask.Text = "LS.Bat"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*" & txtTask.Text & "*"

            New_Task_Selected() : Exit Sub

        ElseIf sender.Tag = IDSS.Location.Service_Header__Detail.EDU_Pick_ID Then
            txtTask.Text = "EDU.Pick"
            Selected_Call.Task = txtTask.Text
            Selected_Call.Task_ID = "*EDU.Pick*"

            New_Task_Selected() : Exit Sub

        End If

        ' Any other service becomes the sole task under its own short title. A Tag matching no
        ' service leaves the task unchanged and triggers no refresh.
        For Each S In Selected_Location.Services

            If S.UID = sender.Tag Then

                txtTask.Text = S.Short_Title
                Selected_Call.Task = txtTask.Text
                Selected_Call.Task_ID = "*" & txtTask.Text & "*"

                New_Task_Selected() : Exit Sub

            End If

        Next

    End Sub
    ''' <summary>
    ''' Opens the replace-only menu without a heading. Task_Replace is also parameterised so it can
    ''' be shown at another point with a title.
    ''' </summary>
    Private Sub buttTask_Replace_MouseUp(sender As Object, e As MouseEventArgs) Handles buttTask_Replace.MouseUp
        Task_Replace(sender, e.Location, False)
    End Sub
    ''' <summary>
    ''' Every enabled item routes to menuTask__Replace_Task. The current selection appears disabled
    ''' rather than offering removal. With Include_Title, a disabled "Select Task" heading and a "-"
    ''' separator come first.
    ''' </summary>
    Private Sub Task_Replace(sender As Object, loc As Point, Include_Title As Boolean)

        Dim _Menu As New ContextMenu
        If Include_Title Then
            _Menu.MenuItems.Add("Select Task").Enabled = False
            _Menu.MenuItems.Add("-")
        End If
        For Each S In Selected_Location.Services

            If S.Short_Title = "CDU" Then

                ' The EDU.CDU exclusion keeps the substring "CDU" inside "EDU.CDU" from marking
                ' plain CDU as selected.
                If txtTask.Text.Contains(S.Short_Title) AndAlso Not (txtTask.Text.Contains("EDU.CDU")) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)").Enabled = False
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                End If

            ElseIf S.Short_Title = "Pick" Then

                If txtTask.Text.Contains(S.Short_Title) AndAlso Not (txtTask.Text.Contains("EDU.Pick")) AndAlso Not (txtTask.Text.Contains("LS.Pick")) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)").Enabled = False
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                End If

                If Not Pro_Mode Then
                    ' Outside Pro_Mode, the LS.Pick variant is offered straight after Pick. Its
                    ' Tag is the LS_Pick constant, not a service UID.
                    _Menu.MenuItems.Add("LS.Pick", AddressOf menuTask__Replace_Task).Tag = IDSS.Location.Service_Header__Detail.LS_Pick
                End If

            ElseIf S.Short_Title = "Bat" Then

                ' Checking for "LS.Bat" stops the LS battery task from marking plain Bat as
                ' selected.
                If txtTask.Text.Contains(S.Short_Title) AndAlso Not (txtTask.Text.Contains("LS.Bat")) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)").Enabled = False
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                End If

                If Not Pro_Mode Then
                    _Menu.MenuItems.Add("LS.Bat", AddressOf menuTask__Replace_Task).Tag = IDSS.Location.Service_Header__Detail.LS_Batt
                End If

            Else

                If txtTask.Text.Contains(S.Short_Title) Then
                    _Menu.MenuItems.Add(S.Short_Title & " (Selected)").Enabled = False
                Else
                    _Menu.MenuItems.Add(S.Short_Title, AddressOf menuTask__Replace_Task).Tag = S.UID
                End If

            End If

        Next

        ' Plain LS is appended after all services, and only outside Pro_Mode.
        If Not Pro_Mode Then _Menu.MenuItems.Add("LS", AddressOf menuTask__Replace_Task).Tag = IDSS.Location.Service_Header__Detail.LS_Single

        ' Shown at the point passed in by the caller.
        _Menu.Show(sender, loc)

    End Sub

#End Region

#Region "Labor Breakdown"

    ''' <summary>
    ''' Rebalancing runs only when the breakdown's invoiced total no longer equals Labor_Total. Only
    ''' the service-labor box is rewritten afterwards, so the other labor group boxes keep the
    ''' user's typed values.
    ''' </summary>
    Private Sub LB_ReBalance()

        If Not Selected_Call.Labor_Breakdown__Total_Invoiced = Selected_Call.Labor_Total Then
            Selected_Call.Labor_Breakdown__ReBalance()
            Me.txtLB_SL__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_Service_Labor.Invoiced)
        End If

    End Sub
    ''' <summary>
    ''' Each breakdown handler follows the same steps: store the focused box's value on its line,
    ''' rebalance, then refresh totals. Rebalancing first means the totals read the balanced
    ''' figures.
    ''' </summary>
    Private Sub txtLB_OOA__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_OOA__Invoiced.TextChanged
        If Not sender.Focused = False Then
            Selected_Call.LB_OOA.Invoiced = Currency.Cleand(sender.Text)
            LB_ReBalance()
            Refresh_Totals(False)
        End If
    End Sub
    ''' <summary>
    ''' Holiday/hazard line, same store, rebalance and refresh sequence as the OOA line.
    ''' </summary>
    Private Sub txtLB_Hol__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_Hol__Invoiced.TextChanged
        If Not sender.Focused = False Then
            Selected_Call.LB_HolHaz.Invoiced = Currency.Cleand(sender.Text)
            LB_ReBalance()
            Refresh_Totals(False)
        End If
    End Sub
    Private Sub txtLB_LG1__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG1__Invoiced.TextChanged
        If Not sender.Focused = False Then
            Selected_Call.LB_LS_Group_1.Invoiced = Currency.Cleand(sender.Text)
            LB_ReBalance()
            Refresh_Totals(False)
        End If
    End Sub
    Private Sub txtLB_LG2__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG2__Invoiced.TextChanged
        If Not sender.Focused = False Then
            Selected_Call.LB_LS_Group_2.Invoiced = Currency.Cleand(sender.Text)
            LB_ReBalance()
            Refresh_Totals(False)
        End If
    End Sub
    Private Sub txtLB_LG3__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG3__Invoiced.TextChanged
        If Not sender.Focused = False Then
            Selected_Call.LB_LS_Group_3.Invoiced = Currency.Cleand(sender.Text)
            LB_ReBalance()
            Refresh_Totals(False)
        End If
    End Sub
    Private Sub txtLB_LG4__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG4__Invoiced.TextChanged
        If Not sender.Focused = False Then
            Selected_Call.LB_LS_Group_4.Invoiced = Currency.Cleand(sender.Text)
            LB_ReBalance()
            Refresh_Totals(False)
        End If
    End Sub
    ''' <summary>
    ''' The last group line. An edit here also changes the service-labor value through LB_ReBalance
    ''' when the totals diverge.
    ''' </summary>
    Private Sub txtLB_LG5__Invoiced_TextChanged(sender As Object, e As EventArgs) Handles txtLB_LG5__Invoiced.TextChanged
        If Not sender.Focused = False Then
            Selected_Call.LB_LS_Group_5.Invoiced = Currency.Cleand(sender.Text)
            LB_ReBalance()
            Refresh_Totals(False)
        End If
    End Sub

#End Region

#End Region

End Class
