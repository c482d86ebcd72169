' Handles the used-parts side of the inventory form: importing parts, acting on used-part entries,
' and showing used-part counts per vehicle. Import steps and the used-grid context menus turn
' local data (Import_List, Used_Part_List, Order_Temp_List) into WCF_Engine commands or pending
' special orders. The per-vehicle count grid is rebuilt in three stages: Reset_Vehicle_List
' rebuilds the columns and starts a worker thread, the worker marshals one row per vehicle back to
' the UI through Invoke, and Used_Veh__Thread__Finished re-enables the location combo.
' Selected_Locations_IDs and Used_Part_List are read by that worker while the UI thread owns the
' grids.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Inventory
Imports WelroTra.PRIRELOR.Phaseout

Partial Public Class frm_Inventory
    Inherits System.Windows.Forms.Form

#Region "Import"

    ''' <summary>
    ''' Processes one queued import entry per call and sends at most one command. The progress bar
    ''' is started with the count before the dequeue, so a queue of 3 starts it at 3. A blank-titled
    ''' entry is dropped and the method calls itself for the next one; if the queue runs out during
    ''' that, the "No Records Found" message appears.
    ''' </summary>
    Private Sub Import_Parts__Step()
        If Import_List.Count = 0 Then
            MessageBox.Show("No Records Found", "Import")
            Exit Sub
        End If
        Loading__PB__Start(Import_List.Count)
        Dim step_Part = Import_List.Dequeue
        If String.IsNullOrEmpty(step_Part.Part_Title) Then
            Import_Parts__Step()
            Exit Sub
        End If
        ' The first active part with an equal title is updated, taking its AutoNum. Without a
        ' match the entry is sent as a new part.
        For Each ip In inv.Active_Parts
            If ip.Part_Title = step_Part.Part_Title Then
                step_Part.AutoNum = ip.AutoNum
                WCF_Engine.Send_Data__Phaseout(Command_Enum.C4040_Update_Part_Detail, 0, WCF_Engine.Sections.Accounting, my_page_id, {step_Part.Compile}, {2}, Nothing)
                Exit Sub
            End If
        Next
        WCF_Engine.Send_Data__Phaseout(Command_Enum.C4020_Add_Part, 0, WCF_Engine.Sections.Accounting, my_page_id, {step_Part.Compile}, {2}, Nothing)
    End Sub

#End Region

#Region "Used"

    Private Sub gxUsed_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxUsed.FormattingRow


    End Sub


    ''' <summary>
    ''' Builds the right-click menu for the current selection, so the item labels and handlers
    ''' always reflect what is selected at release time.
    ''' </summary>
    Private Sub gxUsed_MouseUp(sender As Object, e As MouseEventArgs) Handles gxUsed.MouseUp
        If gxUsed.SelectedItems.Count = 0 Then Exit Sub

        Dim multi_selected As Boolean = gxUsed.SelectedItems.Count > 1

        Dim cm As New ContextMenu

        Dim part_title As String
        If multi_selected Then
            part_title = gxUsed.SelectedItems.Count & " Parts"
        Else
            part_title = gxUsed.SelectedItems(0).GetRow.Cells("Part Title").Value
        End If



        Dim mi As New MenuItem("Add " & part_title & " To Order", AddressOf used_menu__Add_To_Order)
        cm.MenuItems.Add(mi)

        ' The supplier comes from the Mfg cell of the first selected row only. Its AutoNum is put
        ' on the menu item's Tag so the handler can tell which supplier was picked.
        Dim sup As Supplier__Detail = get_Used_Supplier(gxUsed.SelectedItems(0).GetRow.Cells("Mfg").Value)
        If IsNothing(sup) Then
            cm.MenuItems.Add("Add All Parts From Supplier").Enabled = False
        Else
            Dim smi = cm.MenuItems.Add("Add All " & sup.Title & " Parts", AddressOf used_menu__Add_All_Supplier_To_Order)
            smi.Tag = sup.AutoNum
        End If

        cm.MenuItems.Add("Add All Listed Parts", AddressOf used_menu__Add_All_To_Order)

        cm.MenuItems.Add("-")

        ' Singular and plural labels differ, but both branches wire the same handlers, which loop
        ' over every selected row themselves.
        If multi_selected Then
            cm.MenuItems.Add("Re-Stock Parts", AddressOf used_menu__ReStock)
            cm.MenuItems.Add("Re-Stock Parts - All Qty", AddressOf used_menu__ReStock_All_Qty)

        Else
            cm.MenuItems.Add("Re-Stock Part", AddressOf used_menu__ReStock)
            cm.MenuItems.Add("Re-Stock Part - All Qty", AddressOf used_menu__ReStock_All_Qty)

        End If

        cm.MenuItems.Add("-")

        If multi_selected Then
            cm.MenuItems.Add("Delete Used (Will Not Auto ReStock Part)", AddressOf used_menu__Delete)
        Else
            cm.MenuItems.Add("Delete Used (Will Not Auto ReStock Part)", AddressOf used_menu__Delete)
        End If

        cm.MenuItems.Add("-")
        cm.MenuItems.Add("Lookup Source", AddressOf used_menu__Source)


        cm.Show(sender, e.Location)

    End Sub

    ''' <summary>
    ''' Only the first selected row is used. Its used-item AutoNum goes in the integer argument
    ''' array of the lookup request.
    ''' </summary>
    Private Sub used_menu__Source(sender As Object, e As EventArgs)
        If gxUsed.SelectedItems.Count = 0 Then Exit Sub

        Dim UD As Used_Stock_Item = get_Used_Stock_Item(gxUsed.SelectedItems(0).GetRow.Cells("AutoNum").Value)
        If IsNothing(UD) Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(Command_Enum.C4700_Get_Order_By_Used_ID, 0, WCF_Engine.Sections.Accounting, my_page_id, Nothing, {UD.AutoNum}, Nothing)


    End Sub

    ''' <summary>
    ''' The clicked menu item's Tag carries the AutoNum of the pending order to extend. If no order
    ''' in Order_Temp_List has that AutoNum, nothing changes.
    ''' </summary>
    Private Sub used_menu__Add_To_Special_Order(sender As Object, e As EventArgs)
        Dim Owner_ID As Long = sender.Tag
        Dim used_items_to_delete As New List(Of Janus.Windows.GridEX.GridEXRow)
        For Each O In Order_Temp_List
            If O.AutoNum = Owner_ID Then
                For Each sele As Janus.Windows.GridEX.GridEXSelectedItem In gxUsed.SelectedItems
                    Dim UD As Used_Stock_Item = get_Used_Stock_Item(sele.GetRow.Cells("AutoNum").Value)
                    If IsNothing(UD) Then Continue For
                    ' An order holds items of one vehicle only. A mismatched item is skipped, and
                    ' the message is shown only when it was the single selected row; otherwise
                    ' skips are silent.
                    If UD.Vehicle_ID <> O.Owner_ID Then
                        If gxUsed.SelectedItems.Count = 1 Then MessageBox.Show("Orders must only contain items from the same Vehicle.")
                        Continue For
                    End If

                    Dim Si As Stock_Item
                    Si = New Stock_Item
                    Si.Part_Title = UD.Part_Title
                    Si.Stock_Count = UD.Qty
                    ' Parts_Autos keeps the used-item AutoNum alongside the copied title and
                    ' quantity, which lets Part_Already_Included find it later.
                    O.Parts_Autos.Add(UD.AutoNum)
                    O.Parts_Ordered_List.Add(Si)
                    used_items_to_delete.Add(sele.GetRow)
                Next
                ' Rows are deleted after the loop so the selection being enumerated is not changed
                ' mid-loop. These deletions only touch the grid; nothing is sent to the server
                ' here.
                For Each row In used_items_to_delete
                    row.Delete()
                Next
                Refresh_Temp_Orders()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True when any pending order for the same owner (vehicle), not just one particular
    ''' order, already lists the used item AutoNum.
    ''' </summary>
    Private Function Part_Already_Included(ByVal anum As Long, ByVal Owner_ID As Long) As Boolean
        For Each so In Order_Temp_List
            If so.Owner_ID = Owner_ID Then
                If so.Parts_Autos.Contains(anum) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    Private Sub used_menu__Create_Special_Order(sender As Object, e As EventArgs)
        If gxUsed.SelectedItems.Count = 0 Then Exit Sub

        Dim UD As Used_Stock_Item = get_Used_Stock_Item(gxUsed.SelectedItems(0).GetRow.Cells("AutoNum").Value)
        If IsNothing(UD) Then Exit Sub


        ' The default PO is the vehicle initials, a dash, then the month and day with two digits
        ' each and a trailing dash. For example, initials "AB" on March 7 give "AB-0307-". The
        ' initials are left off when the vehicle is not found.
        Dim Default_PO As String = ""
        Dim V As Vehicles.Vehicle_Details = get_Vehicle(UD.Vehicle_ID)
        If Not IsNothing(V) Then Default_PO = V.Initials & "-"
        Default_PO &= Now.Month.ToString("00") & Now.Day.ToString("00") & "-"
        Dim so As New Stock_Order
        ' Prompts again until the PO differs, ignoring case, from every pending order's PO. An
        ' empty answer, including Cancel, leaves without creating an order.
        Do
            so.Order_PO = InputBox("Enter New PO For order.  You can only group part orders by Vehicle/Storage Unit.", "Special Order", Default_PO).Trim
            If String.IsNullOrEmpty(so.Order_PO) Then
                Exit Sub
            End If
            For Each o In Order_Temp_List
                If o.Order_PO.ToUpper = so.Order_PO.ToUpper Then
                    MessageBox.Show("PO already used", "Special Order")
                    ' Continue Do leaves the For Each and restarts the prompt loop.
                    Continue Do
                End If
            Next
            Exit Do
        Loop

        so.AutoNum = get_Special_ID()
        ' The order belongs to the first selected item's vehicle, and the supplier prompt defaults
        ' to that item's Mfg. Selected items from other vehicles are skipped in the loop below.
        so.Owner_ID = UD.Vehicle_ID
        so.Supplier = InputBox("Enter Mfg For Order", "Special Order", UD.Mfg).Trim
        so.Fulfilled = False
        so.GMT_Stamp = Now.ToUniversalTime

        Dim used_items_to_delete As New List(Of Janus.Windows.GridEX.GridEXRow)
        For Each sele As Janus.Windows.GridEX.GridEXSelectedItem In gxUsed.SelectedItems
            UD = get_Used_Stock_Item(sele.GetRow.Cells("AutoNum").Value)
            If IsNothing(UD) Then Continue For
            If UD.Vehicle_ID <> so.Owner_ID Then Continue For
            Dim Si As Stock_Item
            Si = New Stock_Item

            Si.Part_Title = UD.Part_Title
            Si.Stock_Count = UD.Qty
            so.Parts_Autos.Add(UD.AutoNum)
            so.Parts_Ordered_List.Add(Si)
            used_items_to_delete.Add(sele.GetRow)
        Next
        For Each row In used_items_to_delete
            row.Delete()
        Next
        Order_Temp_List.Add(so)
        ' Reveals the pending-orders panel. New orders and used-list refreshes are disabled while
        ' this temporary order exists.
        scOrders.Panel2Collapsed = False
        buttNewOrder.Enabled = False
        buttRefresh_Used.Enabled = False
        Refresh_Temp_Orders()
    End Sub

    Private Sub used_menu__ReStock(sender As Object, e As EventArgs)
        If gxUsed.SelectedItems.Count = 0 Then Exit Sub

        For Each sele As Janus.Windows.GridEX.GridEXSelectedItem In gxUsed.SelectedItems
            Dim UD As Used_Stock_Item = get_Used_Stock_Item(sele.GetRow.Cells("AutoNum").Value)
            If IsNothing(UD) Then Continue For
            Dim ReStock_Amount As Decimal
            ' A quantity of 1 is restocked without asking. Otherwise the prompt defaults to the
            ' full quantity, and an answer that converts to 0 skips that item.
            If UD.Qty = 1 Then
                ReStock_Amount = 1
            Else

                ReStock_Amount = sDecimal(InputBox("Enter Qty To ReStock For " & UD.Part_Title & "?", "ReStock", UD.Qty))
                If ReStock_Amount = 0 Then Continue For
            End If
            ' One restock command is sent per item. Each carries the amount and title as strings,
            ' plus the used item, its vehicle and the selected pricing group as IDs.
            WCF_Engine.Send_Data__Phaseout(Command_Enum.C4440_ReStock_Used_Part, 0, WCF_Engine.Sections.Accounting, my_page_id, {ReStock_Amount.ToString, UD.Part_Title}, {UD.AutoNum, UD.Vehicle_ID, inv.Selected_Pricing_Group.AutoNum}, Nothing)
        Next


    End Sub


    Private Sub used_menu__Delete(sender As Object, e As EventArgs)
        If gxUsed.SelectedItems.Count = 0 Then Exit Sub
        Dim UD As Used_Stock_Item

        Dim Parts As String = ""

        ' The first pass only builds the confirmation text, one "qty title" line per resolvable
        ' item.
        For Each sele As Janus.Windows.GridEX.GridEXSelectedItem In gxUsed.SelectedItems
            UD = get_Used_Stock_Item(sele.GetRow.Cells("AutoNum").Value)
            If IsNothing(UD) Then Continue For

            Parts &= UD.Qty & " " & UD.Part_Title & vbNewLine
        Next

        ' Only Yes proceeds; No and Cancel both do nothing. Items are resolved again because the
        ' first pass kept only text. Grid rows are not removed locally.
        If MessageBox.Show("Continue deleteing these Used Part Entries?" & vbNewLine &
                           Parts, "Delete Used Parts", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            For Each sele As Janus.Windows.GridEX.GridEXSelectedItem In gxUsed.SelectedItems
                UD = get_Used_Stock_Item(sele.GetRow.Cells("AutoNum").Value)
                If IsNothing(UD) Then Continue For
                WCF_Engine.Send_Data__Phaseout(Command_Enum.C4450_Delete_Used_Part, 0, WCF_Engine.Sections.Accounting, my_page_id, Nothing, {UD.AutoNum}, Nothing)
            Next
        End If

    End Sub

    Private Sub used_menu__ReStock_All_Qty(sender As Object, e As EventArgs)
        If gxUsed.SelectedItems.Count = 0 Then Exit Sub


        ' Same command as used_menu__ReStock, but the item's whole quantity is sent with no
        ' prompt.
        For Each sele As Janus.Windows.GridEX.GridEXSelectedItem In gxUsed.SelectedItems
            Dim UD As Used_Stock_Item = get_Used_Stock_Item(sele.GetRow.Cells("AutoNum").Value)
            If IsNothing(UD) Then Continue For
            WCF_Engine.Send_Data__Phaseout(Command_Enum.C4440_ReStock_Used_Part, 0, WCF_Engine.Sections.Accounting, my_page_id, {UD.Qty.ToString, UD.Part_Title}, {UD.AutoNum, UD.Vehicle_ID, inv.Selected_Pricing_Group.AutoNum}, Nothing)
        Next

    End Sub

    ''' <summary>
    ''' Linear search of Used_Part_List that returns the first match, or Nothing when absent. Every
    ''' caller checks for Nothing before use.
    ''' </summary>
    Private Function get_Used_Stock_Item(ByVal AutoNum As Long) As Used_Stock_Item
        For Each U In Used_Part_List
            If U.AutoNum = AutoNum Then Return U
        Next
        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' Both pull items are disabled before the refresh. The argument selects completed orders
    ''' (True) or active ones (False).
    ''' </summary>
    Private Sub PullCompletedOrdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PullCompletedOrdersToolStripMenuItem.Click
        PullCompletedOrdersToolStripMenuItem.Enabled = False
        PullActiveOrdersToolStripMenuItem.Enabled = False
        Orders__Refresh(True)
    End Sub

    Private Sub PullActiveOrdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PullActiveOrdersToolStripMenuItem.Click
        PullCompletedOrdersToolStripMenuItem.Enabled = False
        PullActiveOrdersToolStripMenuItem.Enabled = False
        Orders__Refresh(False)

    End Sub

    Private Sub gxActive_Parts_MouseDoubleClick(sender As Object, e As MouseEventArgs)

    End Sub

    Private Sub ManagePartGroupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManagePartGroupsToolStripMenuItem.Click
        ' The group manager is opened for the currently selected MA. Its Items_Changed event is
        ' routed to the handler below.
        Dim fi As New frm_Inv_Manage_Groups(inv.Selected_MA)
        AddHandler fi.Items_Changed, AddressOf Manage_Parts_Groups__Items_Changed
        fi.Visible = True
        fi.Show()
        fi.BringToFront()
    End Sub

    Private Sub Manage_Parts_Groups__Items_Changed(ByVal MA_ID As Long)
        ' Changes reported for an MA other than the one now selected are ignored; otherwise the
        ' groups and all lists are rebuilt.
        If inv.Selected_MA.AutoNum = MA_ID Then
            ReBuild_Parts_Groups()
            Refresh_ALL_Lists(0)
        End If
    End Sub

    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        buttRefresh.Enabled = False
        MA_Selected()
    End Sub

    Private Sub DeleteAllUsedPartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteAllUsedPartsToolStripMenuItem.Click
        ' The typed text is trimmed and upper-cased before comparing, so case and outer spaces do
        ' not matter. The default "No Undo-ys" never matches, so pressing OK without typing does
        ' nothing.
        If InputBox("Please enter 'I want to delete all my used parts'", "Delete All Used Parts", "No Undo-ys").Trim.ToUpper = "I WANT TO DELETE ALL MY USED PARTS" Then
            ' The delete is scoped by the selected pricing group's AutoNum. The menu item stays
            ' disabled after the request is sent.
            WCF_Engine.SendData(Command_Enum.C4460_Delete_All_Used_Parts, WCF_Engine.Sections.Accounting, 0, Me.my_page_id, Nothing, {inv.Selected_Pricing_Group.AutoNum}, Nothing)
            DeleteAllUsedPartsToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds "initials-MMDD-n" from Used_Vehicle, which must be set, and the running Next_PO
    ''' counter. The counter is raised before each try and keeps its value between calls.
    ''' </summary>
    Private Function get_New_PO() As String
        Dim Default_PO As String
Again:
        Default_PO = Used_Vehicle.getInitials & "-"
        Next_PO += 1
        Default_PO &= Now.Month.ToString("00") & Now.Day.ToString("00") & "-" & Next_PO

        ' If the candidate already appears in the PO column of gxOrders, the code jumps back and
        ' tries the next number. For example, with Next_PO at 4 on March 7 it tries "AB-0307-5",
        ' and if that exists, "AB-0307-6".
        For Each r In gxOrders.GetRows
            If CStr(r.Cells("PO").Value) = Default_PO Then
                GoTo Again
            End If

        Next
        Return Default_PO
    End Function

    Private Sub buttCreateOrder_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' Reacts only while the combo has focus, so changes made from code do not rebuild the
        ' vehicle list.
        If cmbLocation.Focused Then
            Location_Selected()
        End If
    End Sub

    Private Sub Location_Selected()
        Selected_Locations_IDs.Clear()
        ' The location IDs are replaced wholesale. The worker thread started next reads this list
        ' to decide which vehicles get a row.
        Selected_Locations_IDs = inv.Selected_MA.get_Selected_Locations(cmbLocation.Text.Trim)
        Reset_Vehicle_List()
    End Sub

    Private Sub Reset_Vehicle_List()
        ' The location combo stays disabled until Used_Veh__Thread__Finished runs, so a new
        ' location cannot be chosen while the worker is filling the grid.
        cmbLocation.Enabled = False
        cmbUsed_Vehicles.Items.Clear()
        Dim veh_text As String = cmbUsed_Vehicles.Text
        gxUsed_Vehs.ClearItems()
        gxUsed_Vehs.RootTable.Columns.Clear()
        ' Count columns are keyed by part group title, and the worker's counters use those same
        ' titles. "Not Grouped" matches the title given to group 0 counters.
        gxUsed_Vehs.RootTable.Columns.Add("AutoNum").Visible = False
        gxUsed_Vehs.RootTable.Columns.Add("Title")
        For Each pg In inv.Part_Groups
            gxUsed_Vehs.RootTable.Columns.Add(pg.Title).Tag = pg.ID
        Next
        gxUsed_Vehs.RootTable.Columns.Add("Not Grouped").Tag = 0
        cmbUsed_Vehicles.Text = veh_text
        Dim veh_thread As New System.Threading.Thread(AddressOf Used_Veh__Thread)
        veh_thread.Start()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke. Each counter fills the column named by its title;
    ''' groups with no used parts leave their cell empty.
    ''' </summary>
    Private Sub Used_Vehcile_Insert(ByVal autonum As Long, ByVal title As String, ByVal used_count As List(Of Used_Vehicle_Counter))
        Dim row As Janus.Windows.GridEX.GridEXRow = gxUsed_Vehs.AddItem
        row.BeginEdit()
        row.Cells("AutoNum").Value = autonum
        row.Cells("Title").Value = title
        cmbUsed_Vehicles.Items.Add(title)
        For Each uc In used_count
            row.Cells(uc.Title).Value = uc.Count
        Next
        row.EndEdit()
        row = Nothing
    End Sub

    Private Sub Used_Veh__Thread()
        Used_Veh__Thread__Running = True
        Try
            Dim counts As New List(Of Used_Vehicle_Counter)
            ' For each selected vehicle, counts are rebuilt once for every selected location the
            ' vehicle belongs to. Setting Shutting_Down ends the loop early.
            For Each veh In inv.Selected_Vehicles
                Dim uvc As Used_Vehicle_Counter
                If Shutting_Down Then Exit Sub
                For Each loc_id In Selected_Locations_IDs
                    If veh.Loc_List.Contains(loc_id) Then
                        ' The counts list is reused. This works because Invoke blocks until
                        ' Used_Vehcile_Insert has finished reading it.
                        counts.Clear()
                        For Each up In Used_Part_List
                            If Shutting_Down Then Exit Sub
                            If up.Vehicle_ID = veh.AutoNum Then
                                Check_Used_Part__Tracking_Group(up)
                                ' A tracking group of "0*" counts the part under group 0, "Not
                                ' Grouped". Otherwise the part adds one to each group parsed from
                                ' the "*"-separated string, so a part in groups 3 and 5 raises
                                ' both counts.
                                If up.Tracking_Part_Group = "0*" Then
                                    Dim found As Boolean = False
                                    For Each uc In counts
                                        If uc.Group = 0 Then
                                            uc.Count += 1
                                            found = True
                                            Exit For
                                        End If
                                    Next
                                    If Not found Then
                                        uvc = New Used_Vehicle_Counter
                                        uvc.Group = 0
                                        uvc.Title = "Not Grouped"
                                        uvc.Count = 1
                                        counts.Add(uvc)
                                    End If
                                Else
                                    For Each grp In Split_Int__Ignore_Zero(up.Tracking_Part_Group, "*")
                                        Dim found As Boolean = False
                                        For Each uc In counts
                                            If uc.Group = grp Then
                                                uc.Count += 1
                                                found = True
                                                Exit For
                                            End If
                                        Next
                                        If Not found Then
                                            uvc = New Used_Vehicle_Counter
                                            uvc.Group = grp
                                            uvc.Title = get_Part_Group__Title(grp)
                                            uvc.Count = 1
                                            counts.Add(uvc)
                                        End If
                                    Next
                                End If
                            End If
                        Next
                        ' Rows are added on the UI thread, since the grid and combo cannot be
                        ' touched from this worker.
                        Me.Invoke(New Used_Vehcile_InsertDel(AddressOf Used_Vehcile_Insert), veh.AutoNum, veh.Title, counts)
                    End If
                Next
            Next
            Me.Invoke(New Action(AddressOf Used_Veh__Thread__Finished))
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.ToString)
            Try
                Me.Invoke(New Action(AddressOf Used_Veh__Thread__Finished))
            Catch
            End Try
        End Try
        Used_Veh__Thread__Running = False
    End Sub

    ''' <summary>
    ''' Clears gxUsed so parts shown for a vehicle from the previous list do not stay visible.
    ''' </summary>
    Private Sub Used_Veh__Thread__Finished()
        cmbLocation.Enabled = True
        gxUsed_Vehs.AutoSizeColumns()
        gxUsed.ClearItems()
    End Sub

    Private Sub gxVeh_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxUsed_Vehs.FormattingRow

    End Sub

    ''' <summary>
    ''' Selects the vehicle from the first selected row and refreshes its used parts before showing
    ''' the menu.
    ''' </summary>
    Private Sub gxUsed_Vehs_MouseUp(sender As Object, e As MouseEventArgs) Handles gxUsed_Vehs.MouseUp
        If gxUsed_Vehs.SelectedItems.Count = 0 Then Exit Sub
        Dim veh_id As Long = gxUsed_Vehs.SelectedItems(0).GetRow.Cells("AutoNum").Value
        Used_Vehicle = get_Vehicle(veh_id)
        If IsNothing(Used_Vehicle) Then Exit Sub
        cmbUsed_Vehicles.Text = Used_Vehicle.Title
        Used_Parts__Refresh_Selected()
        Dim cm As New ContextMenu
        cm.MenuItems.Add(Used_Vehicle.Title).Enabled = False
        cm.MenuItems.Add("-")
        Dim used_count As Integer
        For Each pg In inv.Part_Groups
            ' An empty count cell converts to 0. For each group the label then shows "Engine (3)"
            ' for a count of 3 and just "Engine" for 0. The group title is put on the Tag for
            ' menu_used__Set_Part_Group.
            used_count = gxUsed_Vehs.SelectedItems(0).GetRow.Cells(pg.Title).Value
            cm.MenuItems.Add(pg.Title & IIf(used_count = 0, "", " (" & used_count.ToString & ")"), AddressOf menu_used__Set_Part_Group).Tag = pg.Title
        Next
        cm.Show(sender, e.Location)
    End Sub

End Class
