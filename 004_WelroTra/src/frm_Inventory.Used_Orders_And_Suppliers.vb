' Drives the used-parts ordering workflow and supplier upkeep on the inventory form. Picking a
' vehicle or part group refreshes the used-parts grid. Adding parts first opens a draft order
' through Used__Create_Order, which needs a selected vehicle, may ask for vehicle initials, then
' assigns a PO and shows the order panel. Parts then move between the used list and
' Used_Order.Used_Parts__Order_List, and both grids are refreshed after each move. Suppliers are
' found by title in inv.Supplier_List, and an unknown title opens the supplier form. Saved changes
' go out through WCF_Engine.SendData with numeric request codes.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Inventory
Partial Public Class frm_Inventory
    Inherits System.Windows.Forms.Form


    Private Sub cmbUsed_Vehicles__Selected_Index_Changed(sender As Object, e As EventArgs)
        ' Reacts only when the user has focus on the combo, so filling or setting the list from
        ' code does not reload the vehicle or refresh the grid.
        If cmbUsed_Vehicles.ComboBox.Focused = True Then
            Used_Vehicle = get_Vehicle(cmbUsed_Vehicles.Text)
            Used_Parts__Refresh_Selected()
        End If

    End Sub
    Private Sub menu_used__Set_Part_Group(sender As Object, e As EventArgs)
        ' The clicked menu item's Tag carries the part group name, and the grid is then refreshed
        ' directly rather than waiting on the combo's own event.
        cmbPart_Group.Text = sender.Tag

        Used_Parts__Refresh_Selected()
    End Sub

    Private Sub Used_Parts__Refresh_Selected()
        Refresh_Used_Parts()
    End Sub

    Private Sub cmbPart_Group__Selected_Index_Changed(sender As Object, e As EventArgs)
        Refresh_Used_Parts()
    End Sub

    ''' <summary>
    ''' Element type of the per-vehicle count list taken by the Used_Vehcile_InsertDel delegate.
    ''' </summary>
    Private Class Used_Vehicle_Counter
        Public Group As Long
        Public Count As Integer
        Public Title As String
    End Class
    Private Sub menu_veh__Focus(sender As Object, e As EventArgs)
        cmbFocus.SelectedItem = sender.Tag
    End Sub


    ''' <summary>
    ''' Opens the supplier form for the selected master account with a blank title. Each new form
    ''' instance gets its own Supplier_Created handler.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click, buttNewSupplier_FromOrder.Click
        Dim frm As New frm_Inv_Supplier(inv.Selected_MA.AutoNum, "")
        frm.Show()
        frm.BringToFront()
        AddHandler frm.Supplier_Created, AddressOf frm_Inv_Supplier__Supplier_Created
    End Sub

    Private Sub frm_Inv_Supplier__Supplier_Created(sd As Inventory.Supplier__Detail)
        ' The new supplier is appended to the local list before the refresh so it appears without
        ' another lookup.
        inv.Supplier_List.Add(sd)
        Refresh_Supplier_List()
    End Sub
    Private Sub frm_Inv_Supplier__Supplier_Updated(sd As Inventory.Supplier__Detail)
        Refresh_Supplier_List()
    End Sub

    Private Sub cmbSupplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSupplier.SelectedIndexChanged
        ' Empty text clears the selection, so the notes and billing boxes are blanked instead of
        ' keeping the previous supplier's values.
        If String.IsNullOrEmpty(cmbSupplier.Text) = True Then
            Used_Supplier = Nothing
        Else
            Used_Supplier = get_Used_Supplier(cmbSupplier.Text)
        End If

        Used_Refresh_Supplier()
    End Sub
    Private Sub Used_Refresh_Supplier()
        ' Both update buttons are hidden on every supplier change and reappear only when the user
        ' types in the matching box.
        buttSupplier__Update_Notes.Visible = False
        buttSupplier__Update_BillingInstructions.Visible = False
        If IsNothing(Used_Supplier) = True Then
            txtSupplier_Billing_Instructions.Text = ""
            txtSupplier__Notes.Text = ""
        Else
            txtSupplier__Notes.Text = Used_Supplier.Notes
            txtSupplier_Billing_Instructions.Text = Used_Supplier.Billing_Instructions
        End If

    End Sub

    ''' <summary>
    ''' Exact, case-sensitive title match that returns the first hit or Nothing. Set_Supplier
    ''' compares without regard to case.
    ''' </summary>
    Private Function get_Used_Supplier(title As String) As Inventory.Supplier__Detail
        For Each sd In inv.Supplier_List
            If sd.Title = title Then Return sd
        Next
        Return Nothing
    End Function


    Private Sub Used__Create_Order()
        ' With no vehicle, the drop-down is opened for the user and Used_Order_Active stays False.
        ' Every caller checks that flag right after this call.
        If IsNothing(Used_Vehicle) = True Then
            cmbUsed_Vehicles.ComboBox.DroppedDown = True
            cmbUsed_Vehicles.ComboBox.Focus()
            Return
        End If

        If String.IsNullOrEmpty(Used_Vehicle.Initials) = True Then
            ' VB's InputBox returns an empty string on Cancel. Spaces are stripped and the loop
            ' below keeps only letters and digits, so "a b-1" becomes "ab1".
            Dim input As String = InputBox("The selected vehicle does not have any initials set.  These are used in the PO to add additional identification to the POs.  Please enter initials below, this can be changed at any time under Master Accounts->Vehicles and Facilities." & vbNewLine & vbNewLine &
                                           "Please keep it short with no spaces and only letters & numbers." & vbNewLine & vbNewLine &
                                           "Title: " & Used_Vehicle.Title, "Set Initials").Replace(" ", "").Trim
            Dim out As String = ""
            If String.IsNullOrEmpty(input) = False Then
                For Each c In input
                    If Char.IsDigit(c) = True Or Char.IsLetter(c) = True Then
                        out &= c
                    End If
                Next
            End If
            ' Initials are saved and sent (code 700, Location_Settings) only when something is
            ' left after filtering. The order is still opened when nothing is left.
            If String.IsNullOrEmpty(out) = False Then
                Used_Vehicle.Initials = out

                WCF_Engine.SendData(700, WCF_Engine.Sections.Location_Settings, inv.Selected_MA.AutoNum, my_page_id, New String() {Used_Vehicle.Compile}, Nothing, Nothing)
            End If
        End If

        ' The PO is shown in an editable box, and buttUsed_Order__Create_Click later reads the
        ' box, so any user edit is kept.
        Dim po = get_New_PO()
        txtPO.Text = po

        scOrders.Panel2Collapsed = False
        Used_Order_Active = True
        ' A fresh Stock_Order replaces any earlier one, and the active flag stops the add-to-order
        ' handlers from opening a second draft.
        Used_Order = New Inventory.Stock_Order
    End Sub

    Private Sub Set_Supplier(title As String)

        Select Case title
            ' This placeholder title leaves the combo unchanged.
            Case "No Supplier Assigned"
            Case Else
                For Each sd In inv.Supplier_List
                    ' Case-insensitive match. The combo receives the title with its stored casing.
                    If sd.Title.ToUpper = title.ToUpper Then
                        cmbSupplier.Text = sd.Title
                        Exit Sub
                    End If
                Next
                'supplier does not exist, create it
                Dim frm As New frm_Inv_Supplier(inv.Selected_MA.AutoNum, title)
                frm.Show()
                frm.BringToFront()
                AddHandler frm.Supplier_Created, AddressOf frm_Inv_Supplier__Supplier_Created
                AddHandler frm.Supplier_Created, AddressOf frm_Inv_Supplier__Supplier_Created__Set_Supplier
        End Select

    End Sub
    Private Sub frm_Inv_Supplier__Supplier_Created__Set_Supplier(sd As Inventory.Supplier__Detail)
        cmbSupplier.Text = sd.Title
    End Sub

    ''' <summary>
    ''' The menu Tag holds a supplier AutoNum. Only grid rows whose Mfg exactly equals that
    ''' supplier's title are moved into the order.
    ''' </summary>
    Private Sub used_menu__Add_All_Supplier_To_Order(sender As MenuItem, e As EventArgs)
        Dim sd As Supplier__Detail
        For Each s In inv.Supplier_List
            If s.AutoNum = sender.Tag Then
                sd = s
                Exit For
            End If
        Next
        ' sd stays Nothing when no supplier in the list has that AutoNum.
        If IsNothing(sd) = True Then Return

        If Used_Order_Active = False Then
            Used__Create_Order()
            ' Order creation is refused when no vehicle is chosen, so nothing is moved.
            If Used_Order_Active = False Then Return
            Set_Supplier(sd.Title)
        End If

        Dim ui As Inventory.Used_Stock_Item
        For Each row In gxUsed.GetRows()
            ui = get_Used_Stock_Item(row.Cells("AutoNum").Value)
            ' Rows whose AutoNum no longer matches a used stock item are skipped.
            If IsNothing(ui) = False Then
                If ui.Mfg = sd.Title Then
                    used_part_list__Remove(ui)
                    Used_Order.Used_Parts__Order_List.Add(ui)
                End If
            End If
        Next

        Refresh_Temp_Orders()
        Refresh_Used_Parts()
    End Sub

    Private Sub used_menu__Add_All_To_Order(sender As Object, e As EventArgs)
        If Used_Order_Active = False Then
            Used__Create_Order()
            If Used_Order_Active = False Then Return
            ' The supplier is guessed from the first selected row's Mfg column. With nothing
            ' selected, the supplier is left unset.
            If gxUsed.SelectedItems.Count > 0 Then Set_Supplier(gxUsed.SelectedItems(0).GetRow.Cells("Mfg").Value)
        End If

        Dim ui As Inventory.Used_Stock_Item
        For Each row In gxUsed.GetRows()
            ui = get_Used_Stock_Item(row.Cells("AutoNum").Value)
            If IsNothing(ui) = False Then
                used_part_list__Remove(ui)
                Used_Order.Used_Parts__Order_List.Add(ui)
            End If
        Next

        Refresh_Temp_Orders()
        Refresh_Used_Parts()
    End Sub
    Private Sub used_menu__Add_To_Order(sender As Object, e As EventArgs)
        ' With no selection there is nothing to add, and no draft order is opened.
        If gxUsed.SelectedItems.Count = 0 Then Return
        If Used_Order_Active = False Then
            Used__Create_Order()
            If Used_Order_Active = False Then Return
            Set_Supplier(gxUsed.SelectedItems(0).GetRow.Cells("Mfg").Value)
        End If

        Dim ui As Inventory.Used_Stock_Item
        For Each gx As GridEXSelectedItem In gxUsed.SelectedItems
            ui = get_Used_Stock_Item(gx.GetRow.Cells("AutoNum").Value)
            If IsNothing(ui) = False Then
                used_part_list__Remove(ui)
                Used_Order.Used_Parts__Order_List.Add(ui)
            End If
        Next
        Refresh_Temp_Orders()
        Refresh_Used_Parts()
    End Sub

    Private Sub menu_used__Create_Order(sender As Object, e As EventArgs)
        Used__Create_Order()

        ' The clicked menu item's text is used as the supplier title.
        Set_Supplier(sender.Text)
    End Sub


    Private Sub txtSupplier__Notes_TextChanged(sender As Object, e As EventArgs) Handles txtSupplier__Notes.TextChanged
        ' The focus check keeps the button hidden while Used_Refresh_Supplier fills the box from
        ' code.
        If txtSupplier__Notes.Focused = True Then
            buttSupplier__Update_Notes.Visible = True
        End If
    End Sub

    Private Sub txtSupplier_Billing_Instructions_TextChanged(sender As Object, e As EventArgs) Handles txtSupplier_Billing_Instructions.TextChanged
        If txtSupplier_Billing_Instructions.Focused = True Then
            buttSupplier__Update_BillingInstructions.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and both fields are saved together whichever button was
    ''' clicked. They are sent under code 4120, Accounting.
    ''' </summary>
    Private Sub buttSupplier__Update_Notes_Click(sender As Object, e As EventArgs) Handles buttSupplier__Update_Notes.Click, buttSupplier__Update_BillingInstructions.Click
        If IsNothing(Used_Supplier) = True Then Return
        Used_Supplier.Billing_Instructions = txtSupplier_Billing_Instructions.Text.Trim
        Used_Supplier.Notes = txtSupplier__Notes.Text.Trim

        WCF_Engine.SendData(4120, WCF_Engine.Sections.Accounting, 0L, my_page_id, New String() {Used_Supplier.Compile}, Nothing, Nothing)

        buttSupplier__Update_BillingInstructions.Enabled = False
        buttSupplier__Update_Notes.Enabled = False
    End Sub

    Private Sub gxOrder_Temp_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxOrder_Temp.FormattingRow

    End Sub

    Private Sub gxOrder_Temp_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxOrder_Temp.MouseDoubleClick
        If gxOrder_Temp.SelectedItems.Count = 0 Then Return
        ' The double-clicked order row is matched by AutoNum and moved back to the used list. Exit
        ' For is required because the list was just changed inside its own For Each, and
        ' continuing the loop would throw.
        For Each ui In Used_Order.Used_Parts__Order_List
            If ui.AutoNum = gxOrder_Temp.SelectedItems(0).GetRow.Cells("AutoNum").Value Then
                Used_Order.Used_Parts__Order_List.Remove(ui)
                used_part_list__Add(ui)
                Refresh_Used_Parts()
                Refresh_Temp_Orders()
                Exit For
            End If
        Next
    End Sub

    Private Sub buttUsed_Order__Create_Click(sender As Object, e As EventArgs) Handles buttUsed_Order__Create.Click
        ' A supplier is required. Used_Vehicle is read below without a check, relying on
        ' Used__Create_Order having refused to open an order without one.
        If IsNothing(Used_Supplier) = True Then Return
        scOrders.Enabled = False

        ' cs is never filled, so the second string sent is always empty. The request goes out
        ' under code 4650.
        Dim so As String = ""
        Dim cs As String = ""
        Used_Order.setup_Parts_Ordered()
        Used_Order.Fulfilled = False
        Used_Order.GMT_Stamp = Now.ToUniversalTime
        Used_Order.Order_PO = txtPO.Text.Trim
        Used_Order.Owner_ID = Used_Vehicle.AutoNum
        Used_Order.Supplier = Used_Supplier.Title
        Used_Order.setup_Qty_Expected()
        so &= Used_Order.Compile

        WCF_Engine.SendData(4650, WCF_Engine.Sections.Accounting, inv.Selected_MA.AutoNum, my_page_id, New String() {so, cs}, Nothing, Nothing)
    End Sub
    Private Sub buttUsed_Order__Cancel_Click(sender As Object, e As EventArgs) Handles buttUsed_Order__Cancel.Click
        ' Every part on the draft returns to the used list before the draft is cleared and the
        ' order panel collapsed.
        Used_Part_List.AddRange(Used_Order.Used_Parts__Order_List.ToArray)
        Used_Order.Used_Parts__Order_List.Clear()
        Used_Order_Active = False
        txtPO.Text = ""
        Next_PO -= 1
        scOrders.Panel2Collapsed = True
        Refresh_Used_Parts()
        Refresh_Temp_Orders()
    End Sub

    ''' <summary>
    ''' Any mouse button release over a selected row opens the menu. The title entry and "Edit
    ''' Supplier" both open the editor, and delete sits under a "Confirm" submenu, so it takes two
    ''' clicks.
    ''' </summary>
    Private Sub gxSuppliers_MouseUp(sender As Object, e As MouseEventArgs) Handles gxSuppliers.MouseUp
        If gxSuppliers.SelectedItems.Count = 0 Then Return
        Dim auto As Long = gxSuppliers.SelectedItems(0).GetRow.Cells("AutoNum").Value
        Dim s = inv.get_Supplier(auto)

        If IsNothing(s) = True Then Return
        Dim cMenu As New ContextMenu


        cMenu.MenuItems.Add(s.Title, AddressOf menu_supplier__Edit).Tag = auto
        cMenu.MenuItems.Add("-")
        cMenu.MenuItems.Add("Edit Supplier", AddressOf menu_supplier__Edit).Tag = auto
        cMenu.MenuItems.Add("-")
        Dim mnuDelete As New MenuItem("Delete Supplier")
        mnuDelete.MenuItems.Add("Confirm", AddressOf menu_supplier__Delete).Tag = auto
        cMenu.MenuItems.Add(mnuDelete)

        cMenu.Show(sender, e.Location)

    End Sub

    Private Sub menu_supplier__Edit(sender As Object, e As EventArgs)
        Dim auto As Long = sender.Tag
        Dim s = inv.get_Supplier(auto)

        ' Only Supplier_Updated is handled for an edit, so the form refreshes the list but adds
        ' nothing to it.
        Dim frm As New frm_Inv_Supplier(s, inv.Selected_MA.AutoNum)
        AddHandler frm.Supplier_Updated, AddressOf frm_Inv_Supplier__Supplier_Updated
        frm.Show()
        frm.BringToFront()
    End Sub
    Private Sub menu_supplier__Delete(sender As Object, e As EventArgs)
        Dim auto As Long = sender.Tag
        ' Only the supplier's AutoNum is sent, in the Long array (code 4130). The local supplier
        ' list is not changed here.
        WCF_Engine.SendData(4130, WCF_Engine.Sections.Accounting, 0L, my_page_id, Nothing, New Long() {auto}, Nothing)
    End Sub


    Private Sub tpOutline_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub tpOutline_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Delegate Sub Import_Parts__StepDel(invList As List(Of Inventory.Inv_Item__Detail))


    Private Delegate Sub Used_Vehcile_InsertDel(autonum As Long, title As String, used_count As List(Of Used_Vehicle_Counter))
    Private Delegate Sub Connection__Data_Arrived__ActionDel(r As WCF_Engine.Request_Details)

End Class
