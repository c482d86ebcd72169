' Handles server replies for the inventory form and keeps its local caches of parts, suppliers,
' vehicle stock, used parts and stock orders in step with them. Every reply enters
' Connection__Data_Arrived__Action: headers in the first Select apply only when the reply carries
' this form's page id, and those in the second Select apply to any reply. Each handler updates
' inv.Active_Parts, vehicle stock, inv.Supplier_List or Used_Part_List (indexed by
' Used_Part_List__Autos), then rebuilds the grids. Some flows send one request per reply: imports
' step through Import_List, and used-part loading works through Vehicles_To_Lookup. Several
' handlers re-enable controls that were disabled before the request went out.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Business_Object
Imports WelroTra.PRIRELOR.Inventory
Imports WelroTra.PRIRELOR.MA

Partial Public Class frm_Inventory
    Inherits Form

#Region "WCF Connect/Recieve"
    ''' <summary>
    ''' Dispatches one reply by header. Any exception from a handler is caught and shown in a
    ''' message box, so a bad reply does not propagate out of the event.
    ''' </summary>
    Private Sub Connection__Data_Arrived__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Try
            ' Only this Select is limited to this form's page id, so replies meant for other pages
            ' skip it but still reach the second Select below.
            If r.Page_ID = my_page_id Then
                Select Case r.header
                    Case IDSS.WCF_Engine.Headers.Part_Added
                        ' r.l(0) picks the flow: 1 is a single part added by the user, 2 is one
                        ' step of a bulk import.
                        If r.l(0) = 1 Then
                            ' A returned AutoNum of 0 means the server did not create the part.
                            If r.Result_to_Long = 0 Then
                                MessageBox.Show("Failed to add part")
                            Else
                                Dim new_inv_part As New Inv_Item__Detail() : new_inv_part.DeCompile(r.s(0).ToString)
                                new_inv_part.update_Tracking_Groups(inv.Part_Groups)
                                new_inv_part.AutoNum = r.Result_to_Long
                                inv.Active_Parts.Add(new_inv_part)
                                ' Re-sorting by Part_Title after each insert keeps Active_Parts in
                                ' alphabetical order for the lists built from it.
                                inv.Active_Parts.Sort(Function(x, y) x.Part_Title.CompareTo(y.Part_Title))
                                Refresh_ALL_Lists(0)
                                ' When a second string is present and parses as true, the new part
                                ' is opened for editing in the active list whose page id is
                                ' r.l(1).
                                If r.s.Length > 1 AndAlso sBool(r.s(1)) Then Edit_Part(r.l(1), new_inv_part.AutoNum)
                            End If
                            ' Re-enables the add controls on both the success and the failure
                            ' path.
                            Enable_Add_Buttons(True)
                        ElseIf r.l(0) = 2 Then
                            ' During an import a failed add is skipped silently and the import
                            ' moves on to the next item.
                            If r.Result_to_Long > 0 Then
                                Dim new_inv_part As New Inv_Item__Detail() : new_inv_part.DeCompile(r.s(0).ToString)
                                new_inv_part.update_Tracking_Groups(inv.Part_Groups)
                                new_inv_part.AutoNum = r.Result_to_Long
                                inv.Active_Parts.Add(new_inv_part)
                                inv.Active_Parts.Sort(Function(x, y) x.Part_Title.CompareTo(y.Part_Title))
                            End If
                            ' When Import_List is empty the import is finished, so the progress
                            ' bar is closed and the lists are rebuilt once. Otherwise the next
                            ' item is sent.
                            If Import_List.Count = 0 Then
                                Core.Loading__PB__End()
                                Refresh_ALL_Lists(0)
                            Else
                                Import_Parts__Step()
                            End If
                        End If
                    Case IDSS.WCF_Engine.Headers.Part_Deleted
                        If r.Result_to_Boolean Then
                            Dim done_part = get_Inv_Item(r.l(0))
                            If IsNothing(done_part) Then Exit Sub
                            inv.Active_Parts.Remove(done_part)
                            Refresh_ALL_Lists(0)
                        End If
                    Case IDSS.WCF_Engine.Headers.Update_Part
                        If r.l(0) = 2 Then
                            If r.Result_to_Boolean Then
                                Dim new_inv_part As New Inv_Item__Detail() : new_inv_part.DeCompile(r.s(0).ToString)
                                new_inv_part.update_Tracking_Groups(inv.Part_Groups)
                                ' The local part is matched by title, not by AutoNum, because the
                                ' import data identifies parts by title.
                                Dim p = get_Inv_Item(new_inv_part.Part_Title)
                                If Not IsNothing(p) Then p.DeCompile(new_inv_part.Compile)
                            End If
                            ' The import continues even when the update failed or no local part matched.
                            If Import_List.Count = 0 Then
                                Core.Loading__PB__End()
                                Refresh_ALL_Lists(0)
                            Else
                                Import_Parts__Step()
                            End If
                        End If
                    Case IDSS.WCF_Engine.Headers.List_Part
                        ' r.Results holds the whole supplier list in serialized form and replaces
                        ' the cached list.
                        Decompile_Supliers(r.Results)
                    Case IDSS.WCF_Engine.Headers.Update_Supplier
                        ' The update buttons are re-enabled whatever the outcome, so the user can
                        ' retry after a failure.
                        buttSupplier__Update_BillingInstructions.Enabled = True
                        buttSupplier__Update_Notes.Enabled = True
                        If r.Result_to_Boolean Then
                            buttSupplier__Update_BillingInstructions.Visible = False
                            buttSupplier__Update_Notes.Visible = False
                            Refresh_Supplier_List()
                        Else
                            MessageBox.Show("Failed to Update Supplier", "Update Supplier")
                        End If
                    Case IDSS.WCF_Engine.Headers.Remove_Part__Location
                        If r.Result_to_Boolean Then
                            ' On success the supplier whose id is in r.l(0) is dropped from the
                            ' local cache before the grid is rebuilt.
                            inv.delete_Supplier(r.l(0))
                            Refresh_Supplier_List()
                        Else
                            MessageBox.Show("Failed to delete supplier", "Delete Supplier")
                        End If
                    Case IDSS.WCF_Engine.Headers.Update_Private_Use
                        ' Both owner replies pass r.l1 and the raw result string to the matching
                        ' Grab_Data handler.
                        Grab_Data__Show_Owner(r.l1, r.Results)
                    Case IDSS.WCF_Engine.Headers.Update_Internal_Use
                        Grab_Data__Show_Owner_Part_Loc(r.l1, r.Results)
                    Case IDSS.WCF_Engine.Headers.Update_Part_Location
                        If r.Result_to_Boolean Then
                            ' r.l(1) is the part id. The location is stored on the selected
                            ' vehicle's stock item for that part, not on the part itself.
                            Dim this_inv = get_Inv_Item(r.l(1)) : If IsNothing(this_inv) Then Exit Sub
                            Dim this_veh_stock = Selected_Vehicle.get_Stock_Item(this_inv.Part_Title)
                            ' If the vehicle has no stock entry for the part, one is created with
                            ' a count of 0 so the location has somewhere to live.
                            If IsNothing(this_veh_stock) Then this_veh_stock = Selected_Vehicle.create_Stock_Item(this_inv.Part_Title, 0, "")
                            this_veh_stock.Part_Location = r.s(0)


                            Refresh_ALL_Lists(0)
                        Else
                            MessageBox.Show("Failed to set Part Loc")
                        End If
                    Case IDSS.WCF_Engine.Headers.Update_Part_Supplier
                        If r.Result_to_Boolean Then
                            Dim this_inv = get_Inv_Item(r.l(0))
                            If IsNothing(this_inv) Then Exit Sub
                            this_inv.Supplier = r.s(0)
                            ' Adds the new supplier name to the title list only if it is missing,
                            ' so the list gets no duplicate from this path.
                            If Not inv.Supplier_Title_List.Contains(this_inv.Supplier) Then inv.Supplier_Title_List.Add(this_inv.Supplier)
                            Refresh_ALL_Lists(0)
                        Else
                            MessageBox.Show("Failed to update Supplier")
                        End If
                    Case IDSS.WCF_Engine.Headers.Update_Part_Type
                        If r.Result_to_Boolean Then
                            Dim this_inv = get_Inv_Item(r.l(0))
                            If IsNothing(this_inv) Then Exit Sub
                            this_inv.Part_Type = r.s(0)
                            ' Same rule as for suppliers: a new part type is appended only when
                            ' the list does not already hold it.
                            If Not inv.Part_Type_List.Contains(this_inv.Part_Type) Then inv.Part_Type_List.Add(this_inv.Part_Type)
                            Refresh_ALL_Lists(0)
                        Else
                            MessageBox.Show("Failed to update Part Type")
                        End If
                    Case IDSS.WCF_Engine.Headers.Update_Part_Color
                        If r.Result_to_Boolean Then
                            Dim this_inv = get_Inv_Item(r.l(0))
                            If IsNothing(this_inv) Then Exit Sub
                            this_inv.Part_Color = r.s(0)
                            ' The colour list is checked against get_Color_WIN rather than the raw
                            ' Part_Color string.
                            If Not inv.Color_List.Contains(this_inv.get_Color_WIN) Then inv.Color_List.Add(this_inv.get_Color_WIN)
                            Refresh_ALL_Lists(0)
                        Else
                            MessageBox.Show("Failed to update Part Color")
                        End If
                    Case IDSS.WCF_Engine.Headers.Update_Stock_Item
                        If r.Result_to_Boolean Then
                            ' r.l(1) is the vehicle, r.s(0) the part title and r.s(1) the new
                            ' count.
                            Dim this_veh = get_Vehicle(r.l(1))
                            If IsNothing(this_veh) Then Exit Sub
                            Dim this_stock = this_veh.get_Stock_Item(r.s(0))
                            If IsNothing(this_stock) Then
                                this_stock = New Inventory.Stock_Item
                                ' The count is set, not added: with a stock of 5 and r.s(1) = "8",
                                ' the result is 8.
                                this_stock.Stock_Count = sDecimal(r.s(1))
                                this_stock.Part_Title = r.s(0)
                                this_veh.Item_Stock.Add(this_stock)
                            Else
                                this_stock.Stock_Count = sDecimal(r.s(1))
                            End If
                            Refresh_ALL_Lists(0)
                        Else
                            MessageBox.Show("Could not update stock item " & r.s1)
                        End If

                    Case IDSS.WCF_Engine.Headers.Move_To_Used
                        ' The reply body is the new used item. An AutoNum above 0 signals success.
                        Dim iu As New Used_Stock_Item() : iu.DeCompile(r.Results.ToString)
                        If iu.AutoNum > 0 Then
                            ' The used list is updated before the vehicle lookup, so it changes
                            ' even if the vehicle or stock item is not found locally.
                            used_part_list__Add(iu)
                            Refresh_Used_Parts()
                            Dim inv_i As New Inv_Item__Detail : inv_i.DeCompile(r.s(0).ToString)
                            Dim d = get_Vehicle(r.l(0)) : If IsNothing(d) Then Exit Sub
                            Dim item = d.get_Stock_Item(inv_i.Part_Title) : If IsNothing(item) Then Exit Sub
                            Dim qty As Decimal = sDecimal(r.s(1))
                            ' Takes the moved quantity off the vehicle's stock: a stock of 5 with
                            ' r.s(1) = "2" leaves 3.
                            item.Stock_Count -= qty
                            Refresh_ALL_Lists(0)
                        Else
                            MessageBox.Show("Failed up move parts to used")

                        End If
                    Case IDSS.WCF_Engine.Headers.RestockPart
                        If r.Result_to_Boolean Then
                            Dim iu = get_Used_Stock_Item(r.l(0))
                            If IsNothing(iu) Then Exit Sub
                            Dim qty As Decimal = sDecimal(r.s(0))
                            ' The restocked quantity is taken off the used item, and the item is
                            ' dropped once it reaches zero or less. With 3 used and 3 restocked it
                            ' is removed.
                            iu.Qty -= qty
                            If iu.Qty <= 0 Then used_part_list__Remove(iu)
                            Refresh_Used_Parts()
                            Dim this_vehicle = get_Vehicle(iu.Vehicle_ID)
                            If IsNothing(this_vehicle) Then Exit Sub
                            Dim item_s = this_vehicle.get_Stock_Item(iu.Part_Title)
                            ' The same quantity goes back into the vehicle's stock, creating the
                            ' entry when missing. A stock of 1 plus 3 restocked gives 4.
                            If IsNothing(item_s) Then
                                item_s = New Inventory.Stock_Item() : item_s.Part_Title = iu.Part_Title : item_s.Stock_Count = qty : this_vehicle.Item_Stock.Add(item_s)
                            Else
                                item_s.Stock_Count += qty
                            End If
                            Refresh_ALL_Lists(0)

                        Else
                            MessageBox.Show("Failed to restock part")
                        End If
                    Case IDSS.WCF_Engine.Headers.Used_Delete
                        If r.Result_to_Boolean Then
                            Dim iu = get_Used_Stock_Item(r.l(0))
                            If IsNothing(iu) Then Exit Sub
                            used_part_list__Remove(iu)
                            Refresh_Used_Parts()
                        Else
                            MessageBox.Show("Failed to delete used part")
                        End If
                    Case IDSS.WCF_Engine.Headers.Used_Delete_All
                        ' The menu item is re-enabled on either outcome. On success the form
                        ' reloads through MA_Selected.
                        DeleteAllUsedPartsToolStripMenuItem.Enabled = True
                        If r.Result_to_Boolean Then
                            buttRefresh.Enabled = False
                            MA_Selected()
                        Else
                            MessageBox.Show("Failed to delete used parts")
                        End If
                    ' The active and completed order replies are handled the same way. Both order
                    ' menu items are re-enabled once the grid is filled.
                    Case IDSS.WCF_Engine.Headers.Stock_Order__List
                        Orders__Show(r.Results & "")
                        PullCompletedOrdersToolStripMenuItem.Enabled = True
                        PullActiveOrdersToolStripMenuItem.Enabled = True
                    Case IDSS.WCF_Engine.Headers.Stock_Order__List_Completed
                        Orders__Show(r.Results & "")
                        PullCompletedOrdersToolStripMenuItem.Enabled = True
                        PullActiveOrdersToolStripMenuItem.Enabled = True
                    Case IDSS.WCF_Engine.Headers.Stock_Order_Part__Source_Start
                        If String.IsNullOrEmpty(r.Results) Then
                            MessageBox.Show("Failed to lookup source")
                        Else
                            ' r.Results carries two fields separated by "**3", read in order by
                            ' successive Cut calls: a search GUID, then the requestor.
                            Dim res As String = r.Results, search_ As String = Cut(res, "**3"), requestor As String = Cut(res, "**3")
                            ' A non-empty GUID opens the generated URL for the selected MA. An
                            ' empty one means the parts were already moved, so the requestor is
                            ' reported instead.
                            If Not String.IsNullOrEmpty(search_) Then
                                Process.Start(EI.mgr.Generate_URL(sGuid(search_), inv.Selected_MA.AutoNum))
                            Else
                                MessageBox.Show("Part(s) Moved by " & requestor)
                            End If

                        End If


                End Select
            End If
            ' These headers are handled for every reply, whatever its page id.
            Select Case r.header
                Case IDSS.WCF_Engine.Headers.Part_Add__par
                    Data_to_decompile(r.Results)
                Case IDSS.WCF_Engine.Headers.Part_Add__par_v2
                    Data_to_decompilev2(r.Results)
                Case IDSS.WCF_Engine.Headers.Update_Part__Price
                    If r.Result_to_Boolean Then
                        ' Price changes are passed to every active list, which apply the r.s
                        ' values to part r.l(0) themselves.
                        For Each l In Active_List_List
                            l.Updated_Part(r.l(0), r.s)
                        Next
                    Else
                        MessageBox.Show("Could not update part")
                    End If
                Case IDSS.WCF_Engine.Headers.Update_Part__Title
                    If r.Result_to_Boolean Then
                        ' The cached part whose AutoNum equals r.l1 takes the title in r.s2. The
                        ' lists are then told using r.l(0) and r.s(1).
                        For Each inv_i In inv.Active_Parts
                            If inv_i.AutoNum = r.l1 Then
                                inv_i.Part_Title = r.s2
                                Exit For
                            End If
                        Next
                        For Each l In Active_List_List
                            l.Updated_Part__Title(r.l(0), r.s(1))
                        Next
                        ' After a title change the pending new-order panel is reset.
                        Used_Parts__Reset()
                    Else
                        MessageBox.Show("Could not update part")
                    End If
                Case IDSS.WCF_Engine.Headers.Used_List
                    Used_Parts__Show(r.Results & "")

                    ' Used parts load one vehicle per request. Each reply triggers the next
                    ' dequeue until the queue started by Used_Parts__Refresh is empty.
                    If Vehicles_To_Lookup.Count > 0 Then
                        Dim v_l = Vehicles_To_Lookup.Dequeue

                        WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Used_List, v_l, "", inv.Selected_Pricing_Group.AutoNum, 0, 0, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting, 0)
                    End If
                Case IDSS.WCF_Engine.Headers.Stock_Order__Create_Batch

                    ' On success r.Results begins with the first and last PO numbers of a reserved
                    ' range, separated by commas.
                    Dim PO_List = r.Results
                    If String.IsNullOrEmpty(r.Results) Then
                        MessageBox.Show("Failed to generate POs") : Exit Sub
                    Else
                        Dim current_po_start As Long = sLong(Cut(PO_List, ",")), current_po_end As Long = sLong(Cut(PO_List, ","))


                        ' Each temp-order row takes the next number in turn. Start 1001 with three
                        ' rows gives 1001, 1002 and 1003.
                        For Each rowTemp In gxOrder_Temp.GetRows
                            For Each orderTemp In Order_Temp_List
                                ' The matching pending order, found by supplier and owner, gets
                                ' the same PO appended. Only the first match is updated.
                                If orderTemp.Supplier = rowTemp.Cells("Mfg").Value And orderTemp.Owner_ID = rowTemp.Cells("OwnerID").Value Then
                                    orderTemp.Order_PO &= current_po_start.ToString : Exit For
                                End If
                            Next
                            rowTemp.BeginEdit()
                            rowTemp.Cells("PO").Value = rowTemp.Cells("PO").Value & current_po_start
                            rowTemp.EndEdit()

                            current_po_start += 1
                        Next
                        gxOrder_Temp.AutoSizeColumns()
                        buttNew_Orders_Confirm.Enabled = True
                        ' Once every row has a PO, confirmation is allowed and a shopping list is
                        ' generated.
                        Generate_Shopping_List(1)
                    End If
                Case IDSS.WCF_Engine.Headers.Stock_Order__CreateBatch
                    ' The orders container is re-enabled whatever the outcome. On success the
                    ' new-order panel is reset and the used parts and orders are reloaded.
                    scOrders.Enabled = True
                    If r.Result_to_Boolean Then
                        Used_Parts__Reset()
                        Refresh_Used_Parts()
                        Orders__Refresh()
                    Else
                        MessageBox.Show("Error creating orders")
                    End If

                Case IDSS.WCF_Engine.Headers.Complete_Order
                    ' The orders grid is re-enabled before the result is checked, so it never
                    ' stays disabled.
                    gxOrders.Enabled = True

                    If r.Result_to_Boolean Then
                        For Each ro In gxOrders.GetRows
                            ' Only the row whose AutoNum equals r.l1 is marked fulfilled.
                            If ro.Cells("AutoNum").Value = r.l1 Then
                                ro.BeginEdit() : ro.Cells("Fulfilled").Value = "Yes" : ro.EndEdit()
                                ' The add controls stay disabled while the follow-up Part_Add__par
                                ' request is in progress.
                                Enable_Add_Buttons(False)

                                WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Part_Add__par, "", "", inv.Selected_Pricing_Group.AutoNum, 0, 0, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting, 0)

                                Exit For
                            End If
                        Next
                    Else
                        MessageBox.Show("Failed to complete order")
                    End If
                Case IDSS.WCF_Engine.Headers.Stock_Order__Complete
                    ' Opens the order-completion window over the shared vehicles, inventory and
                    ' used-part collections.
                    Dim fcomp As New frm_Inventory__Order(r.Results, inv.Selected_Vehicles, inv, Used_Part_List, Used_Part_List__Autos) With {.Visible = True}

                    fcomp.BringToFront()
                    ' The child window's events are wired back to this form, so completing work
                    ' there refreshes the orders, the used parts and the vehicle list here.
                    AddHandler fcomp.Update_Orders, AddressOf Refresh__Orders
                    AddHandler fcomp.Update_Used_Parts, AddressOf Refresh_Used_Parts
                    AddHandler fcomp.Update_Used_Parts, AddressOf Reset_Vehicle_List
                    gxOrders.Enabled = True


            End Select
        Catch ex As Exception
            MsgBox("Error on load: " & ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Inserts or replaces a used item. Used_Part_List__Autos is checked first so the list scan
    ''' runs only when the AutoNum is already known.
    ''' </summary>
    Private Sub used_part_list__Add(ByRef usedInv As Used_Stock_Item)
        If Used_Part_List__Autos.Contains(usedInv.AutoNum) Then
            For Each u In Used_Part_List
                ' On a matching AutoNum the old entry is swapped for the new one. The GoTo leaves
                ' the loop at once, so the enumeration is not continued over the changed list.
                If u.AutoNum = usedInv.AutoNum Then Used_Part_List.Remove(u) : Used_Part_List.Add(usedInv) : GoTo Next_Step
            Next
        Else
            Used_Part_List.Add(usedInv)
        End If
Next_Step:
        ' The AutoNum is recorded on both paths.
        Used_Part_List__Autos.Add(usedInv.AutoNum)
    End Sub
    ''' <summary>
    ''' Removes a used item from both the AutoNum index and the list.
    ''' </summary>
    Private Sub used_part_list__Remove(ByRef usedInv As Used_Stock_Item)
        Used_Part_List__Autos.Remove(usedInv.AutoNum)
        ' Remove by reference fails when the caller holds a different object with the same
        ' AutoNum. The fallback then matches by AutoNum and exits right after removing.
        If Not Used_Part_List.Remove(usedInv) Then
            For Each u In Used_Part_List
                If u.AutoNum = usedInv.AutoNum Then Used_Part_List.Remove(u) : Exit Sub
            Next

        End If
    End Sub

#Region "Data Shaping"
    ''' <summary>
    ''' Rebuilds the supplier cache from one serialized string, one Supplier__Detail per record.
    ''' </summary>
    Private Sub Decompile_Supliers(ByVal results As String)
        inv.Supplier_List.Clear()
        While Not String.IsNullOrEmpty(results)
            Dim new_supplier As New Supplier__Detail() : new_supplier.DeCompile(results)
            inv.Supplier_List.Add(new_supplier)
        End While
        Refresh_Supplier_List()
    End Sub
#End Region

#Region "Refresh Lists"
    ''' <summary>
    ''' Rebuilds both the supplier grid and the supplier combo box from inv.Supplier_List.
    ''' </summary>
    Private Sub Refresh_Supplier_List()
        gxSuppliers.ClearItems()
        ' The combo text is saved before the items are cleared and restored at the end, so
        ' rebuilding does not lose what the user typed or picked.
        Dim active_supp As String = cmbSupplier.Text : cmbSupplier.Items.Clear()
        For Each supp In inv.Supplier_List
            cmbSupplier.Items.Add(supp.Title)
            With gxSuppliers.AddItem
                .BeginEdit()
                .Cells("AutoNum").Value = supp.AutoNum
                .Cells("Title").Value = supp.Title
                .Cells("Billing_Instructions").Value = supp.Billing_Instructions
                .Cells("Contact").Value = supp.Contact
                .Cells("Email").Value = supp.Email
                ' Supplier timestamps are kept in GMT and converted to local time only for
                ' display.
                .Cells("GMT_Updated").Value = supp.GMT_Updated.ToLocalTime
                .Cells("Notes").Value = supp.Notes
                .Cells("Website").Value = supp.Website
                .EndEdit()
            End With
        Next
        gxSuppliers.AutoSizeColumns() : cmbSupplier.Text = active_supp
    End Sub
#End Region

#Region "SLoT Specific"
    ''' <summary>
    ''' Asks the active list whose page id equals v to open the given part for editing. If no list
    ''' matches, nothing happens.
    ''' </summary>
    Private Sub Edit_Part(ByVal v As Long, ByVal part_id As Long)
        For Each s In Active_List_List
            If s.my_page_id = v Then s.Edit_This_Part(part_id)
        Next
    End Sub
#End Region

#Region "Orders"
    ''' <summary>
    ''' Turns the add button, parts grid and filter box on or off together in every active list, so
    ''' nothing can be added while a request is pending.
    ''' </summary>
    Private Sub Enable_Add_Buttons(ByVal enable As Boolean)
        For Each s In Active_List_List
            s.buttAddItem.Enabled = enable
            s.gxActive_Parts.Enabled = enable
            s.txtFilter.Enabled = enable
        Next
    End Sub
    ''' <summary>
    ''' Linear search by AutoNum that returns the first match, or Nothing when the id is not cached.
    ''' </summary>
    Private Function get_Inv_Item(ByVal v As Long) As Inv_Item__Detail
        For Each i In inv.Active_Parts
            If i.AutoNum = v Then Return i
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Same search by exact Part_Title. Titles are compared with =, so a differently cased title
    ''' does not match.
    ''' </summary>
    Private Function get_Inv_Item(ByVal title As String) As Inv_Item__Detail
        For Each i In inv.Active_Parts
            If i.Part_Title = title Then Return i
        Next
        Return Nothing
    End Function
#End Region

#Region "Used Parts"
    ''' <summary>
    ''' Fills the orders grid from a serialized list, one Stock_Order per record, and re-enables the
    ''' grid that Orders__Refresh disabled.
    ''' </summary>
    Private Sub Orders__Show(ByVal v As String)
        gxOrders.ClearItems()
        While Not String.IsNullOrEmpty(v)
            Dim new_so As New Stock_Order() : new_so.DeCompile(v)
            With gxOrders.AddItem()
                .BeginEdit()
                .Cells("AutoNum").Value = new_so.AutoNum
                .Cells("Fulfilled").Value = new_so.Fulfilled_toString
                .Cells("Ordered On").Value = new_so.GMT_Stamp.ToLocalTime()
                .Cells("Mfg").Value = new_so.Supplier
                .Cells("PO").Value = new_so.Order_PO
                .Cells("OwnerID").Value = new_so.Owner_ID
                ' The owner name is looked up from the owner id for display, while the id itself
                ' stays in OwnerID for matching.
                .Cells("Owner").Value = Get_Owner_Name(new_so.Owner_ID)
                .Cells("Total Qty").Value = new_so.Qty_Expected
                .EndEdit()
            End With
        End While
        gxOrders.AutoSizeColumns()
        gxOrders.Enabled = True
    End Sub
    ''' <summary>
    ''' Clears the used-part caches and the grid, queues every vehicle of the selected MA and sends
    ''' a request for the first. The Used_List handler sends the rest.
    ''' </summary>
    Private Sub Used_Parts__Refresh()
        buttRefresh_Used.Enabled = False
        gxUsed.ClearItems()
        Used_Part_List.Clear()
        Used_Part_List__Autos.Clear()
        Vehicles_To_Lookup.Clear()
        For Each v In IDSS.Vehicles.Vehicle_List
            If v.MA_ID = inv.Selected_MA.AutoNum Then Vehicles_To_Lookup.Enqueue(v.AutoNum)
        Next
        ' With no vehicles for the MA no request is sent, so nothing is loaded.
        If Vehicles_To_Lookup.Count > 0 Then

            WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Used_List, Vehicles_To_Lookup.Dequeue, "", inv.Selected_Pricing_Group.AutoNum, 0, 0, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting, 0)
        End If
        ' The grid stays disabled until the replies arrive.
        gxUsed.Enabled = False
    End Sub
    ''' <summary>
    ''' Parameterless wrapper used as the Update_Orders handler. It always requests active, not
    ''' completed, orders.
    ''' </summary>
    Private Sub Refresh__Orders()
        Orders__Refresh()
    End Sub

    ''' <summary>
    ''' Requests the order list for every vehicle of the selected MA. The fullfilled flag picks the
    ''' completed list instead of the active one.
    ''' </summary>
    Private Sub Orders__Refresh(Optional ByVal fullfilled As Boolean = False)
        gxOrders.ClearItems()
        Dim v = ""
        For Each veh In IDSS.Vehicles.Vehicle_List
            ' Vehicle ids are joined with a trailing "*": vehicles 7 and 9 give "7*9*".
            If veh.MA_ID = inv.Selected_MA.AutoNum Then v &= veh.AutoNum & "*"
        Next
        If fullfilled Then
            WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Stock_Order__List_Completed, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting, my_page_id, {v}, {inv.Selected_Pricing_Group.AutoNum}, Nothing)
        Else
            WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.Headers.Stock_Order__List, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting, my_page_id, {v}, {inv.Selected_Pricing_Group.AutoNum}, Nothing)
        End If


        ' The grid is disabled until the reply arrives. Orders__Show re-enables it.
        gxOrders.Enabled = False
    End Sub

    ''' <summary>
    ''' Hides the new-order panel and its controls and clears Used_Order_Active, leaving the form
    ''' out of new-order mode.
    ''' </summary>
    Private Sub Used_Parts__Reset()
        scOrders.Panel2Collapsed = True
        buttNewOrder.Enabled = False
        buttNew_Orders_Cancel.Visible = False
        buttNew_Orders_Confirm.Visible = False
        Used_Order_Active = False
    End Sub
#End Region

End Class
