Imports System.ServiceModel
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Inventory
Imports WelroTra.PRIRELOR.Vehicles

Partial Public Class frm_Inventory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds fresh column sets for the grids each time it runs; the hidden AutoNum column keeps
    ''' each row's record id on the row without showing it.
    ''' </summary>
    Private Sub Setup_Screen()
        'Shows selected MA
        buttMA.Text = inv.Selected_MA.Title
        ' The pricing group is read here too, so inv.Selected_Pricing_Group as well as
        ' inv.Selected_MA must be set before this runs.
        buttPricing.Text = inv.Selected_Pricing_Group.Title

        ' Column keys are the names rows are filled by, while Caption only changes the header
        ' text, e.g. GMT_Updated is shown as "Last Updated".
        gxSuppliers.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxSuppliers.RootTable.Columns.Add("AutoNum").Visible = False
        gxSuppliers.RootTable.Columns.Add("Title")
        gxSuppliers.RootTable.Columns.Add("Contact")
        gxSuppliers.RootTable.Columns.Add("Email")
        gxSuppliers.RootTable.Columns.Add("Website")
        gxSuppliers.RootTable.Columns.Add("Billing_Instructions").Caption = "Billing Instructions"
        gxSuppliers.RootTable.Columns.Add("Notes")
        gxSuppliers.RootTable.Columns.Add("GMT_Updated").Caption = "Last Updated"


        ' Gets an empty root table here; the first two columns are frozen so they stay in view
        ' while scrolling sideways, whatever columns the grid ends up with.
        gxUsed_Vehs.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxUsed_Vehs.FrozenColumns = 2

        gxUsed.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxUsed.RootTable.Columns.Add("AutoNum").Visible = False
        gxUsed.RootTable.Columns.Add("Part Title")
        gxUsed.RootTable.Columns.Add("Owner")
        gxUsed.RootTable.Columns.Add("Qty")
        gxUsed.RootTable.Columns.Add("Mfg").Caption = "Supplier"
        gxUsed.RootTable.Columns.Add("SKU")
        gxUsed.RootTable.Columns.Add("Used On")
        ' Rows in the used-parts grid are kept ordered by the "Used On" column.
        gxUsed.RootTable.SortKeys.Add("Used On")

        ' Same columns as gxUsed but with no sort key, so rows stay in the order they are added.
        gxOrder_Temp.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxOrder_Temp.RootTable.Columns.Add("AutoNum").Visible = False
        gxOrder_Temp.RootTable.Columns.Add("Part Title")
        gxOrder_Temp.RootTable.Columns.Add("Owner")
        gxOrder_Temp.RootTable.Columns.Add("Qty")
        gxOrder_Temp.RootTable.Columns.Add("Mfg").Caption = "Supplier"
        gxOrder_Temp.RootTable.Columns.Add("SKU")
        gxOrder_Temp.RootTable.Columns.Add("Used On")

        gxOrders.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxOrders.RootTable.Columns.Add("AutoNum").Visible = False
        gxOrders.RootTable.Columns.Add("PO")
        gxOrders.RootTable.Columns.Add("Owner")
        gxOrders.RootTable.Columns.Add("OwnerID").Visible = False
        gxOrders.RootTable.Columns.Add("Mfg").Caption = "Supplier"
        gxOrders.RootTable.Columns.Add("Total Qty")
        gxOrders.RootTable.Columns.Add("Fulfilled")
        gxOrders.RootTable.Columns.Add("Ordered On")

        gxVehicles.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxVehicles.RootTable.Columns.Add("AutoNum").Visible = False
        gxVehicles.RootTable.Columns.Add("Title")
        gxVehicles.RootTable.Columns.Add("Assigned")
    End Sub

    Private Sub Decompile_Part_Groups()
        inv.Part_Groups.Clear()
        cmbPart_Group.Items.Clear()
        ' The blank entry and "Not Grouped" always hold combo positions 0 and 1, ahead of any
        ' group.
        cmbPart_Group.Items.Add("")
        cmbPart_Group.Items.Add("Not Grouped")

        Dim part_groups As String = inv.Selected_MA.Inv_Tracking_Groups
        Do While Not String.IsNullOrEmpty(part_groups)
            Dim pG As New Part_Group__Detail
            pG.DeCompile(part_groups)
            inv.Part_Groups.Add(pG)
            ' The combo receives titles in stored order, while the sort below reorders only
            ' inv.Part_Groups, so combo positions past 1 need not match list indexes.
            cmbPart_Group.Items.Add(pG.Title)
        Loop
        ' Title order here becomes the order the group tabs are created in MA_Selected.
        inv.Part_Groups.Sort(Function(x, y) x.Title.CompareTo(y.Title))
    End Sub

    ''' <summary>
    ''' Returns at once when no MA is selected; otherwise resets locations, groups, vehicles, used
    ''' parts, orders and part tabs, and starts the background parts load.
    ''' </summary>
    Private Sub MA_Selected()
        If IsNothing(inv.Selected_MA) Then Exit Sub

        inv.Selected_MA.Populate_Locations(cmbLocation)
        Decompile_Part_Groups()


        'Get Vehicle List
        Dim outLocs As String
        Dim Vehicle_IDs As String = ""
        Dim strList As New List(Of String)
        Dim gxr As Janus.Windows.GridEX.GridEXRow
        gxVehicles.ClearItems()
        inv.Owner_Titles.Clear()
        inv.Selected_Vehicles.Clear()
        cmbFocus.ComboBox.Items.Clear()
        cmbFocus.ComboBox.Items.Add(" ")

        ' Only vehicles whose MA_ID equals the selected MA's AutoNum are kept; each goes into
        ' inv.Owner_Titles, inv.Selected_Vehicles, the vehicle grid and the focus combo in the
        ' same order.
        For Each Vehc As Vehicle_Details In Vehicle_List
            If Vehc.MA_ID = inv.Selected_MA.AutoNum Then
                Vehicle_IDs &= Vehc.AutoNum & "*"

                inv.Owner_Titles.Add(Vehc.Title)
                inv.Selected_Vehicles.Add(Vehc)


                gxr = gxVehicles.AddItem
                gxr.BeginEdit()
                gxr.Cells.Item("AutoNum").Value = Vehc.AutoNum
                gxr.Cells.Item("Title").Value = Vehc.Title
                outLocs = ""
                ' Location names come out in the order of mod_Location.Locs.Locations, not the
                ' order of the vehicle's own list.
                For Each lc As mod_Location.strucLocation In mod_Location.Locs.Locations
                    If Vehc.Loc_List.Contains(lc.Loc_ID) Then
                        outLocs &= lc.Loc_Name & ", "
                    End If
                Next
                ' Drops the trailing separator, so "North, South, " becomes "North, South"; a
                ' vehicle with no matching locations keeps an empty string.
                If Not String.IsNullOrEmpty(outLocs) Then
                    outLocs = outLocs.Substring(0, outLocs.Length - 2).Trim
                End If
                gxr.Cells.Item("Assigned").Value = outLocs
                gxr.EndEdit()
                gxr = Nothing

                cmbFocus.ComboBox.Items.Add(Vehc.Title)
            End If
        Next

        gxVehicles.AutoSizeColumns()

        'Get Part List
        inv.Active_Parts.Clear()
        ' The cache file is read on a worker thread so the form is not held up; inv.Active_Parts
        ' is cleared just before, so the cached items are added to an empty list.
        Dim t1 As New Threading.Thread(AddressOf Load__Parts)
        t1.Start()
        TabControl1.Enabled = True


        'Used Parts
        gxUsed.Enabled = False
        gxUsed.ClearItems()
        Used_Part_List.Clear()
        Used_Part_List__Autos.Clear()

        'Orders
        gxOrders.Enabled = False
        gxOrders.ClearItems()
        scOrders.Panel2Collapsed = True


        ' Sends request code 4100 for the selected MA; Used_Parts__Refresh and Orders__Refresh
        ' then run straight away.
        WCF_Engine.SendData(4100, WCF_Engine.Sections.Accounting, 0, my_page_id, Nothing, {inv.Selected_MA.AutoNum}, Nothing)
        Used_Parts__Refresh()
        Orders__Refresh(False)

        ' Picks the first location, if any, and runs Location_Selected as if the user had chosen
        ' it.
        If cmbLocation.Items.Count > 0 Then
            cmbLocation.Text = cmbLocation.Items.Item(0).ToString
            Location_Selected()
        End If

        ' Tabs from a previous MA are torn down first: handlers are detached so discarded
        ' ucInvList controls stop calling into this form, then pages are removed from tcParts and
        ' disposed, and both tracking lists are emptied.
        If Active_List_Pages.Count > 0 Then
            For Each oldLst As ucInvList In Active_List_List
                RemoveHandler oldLst.Item_Updated, AddressOf invLst__Item_Updated
                RemoveHandler oldLst.Refresh_Needed, AddressOf invLst__Refresh_Needed
                RemoveHandler oldLst.Import_Request, AddressOf Import_Start
            Next
            For Each pg As TabPage In Active_List_Pages
                Me.tcParts.TabPages.Remove(pg)
                pg.Dispose()
            Next
            Active_List_Pages.Clear()
            Active_List_List.Clear()
        End If

        ' With groups, tabs are one per group in title order, then "Not Grouped", then "All
        ' Parts"; with none, only "All Parts". Active_List_Pages and Active_List_List are filled
        ' in step, so index n in each refers to the same tab.
        If inv.Part_Groups.Count > 0 Then
            For Each pg As Part_Group__Detail In inv.Part_Groups
                Dim tp As New TabPage
                tp.Name = "tpPartList_" & pg.Title
                tp.Text = pg.Title
                Dim invLst As New ucInvList
                invLst.Setup(pg, inv)
                AddHandler invLst.Item_Updated, AddressOf invLst__Item_Updated
                AddHandler invLst.Refresh_Needed, AddressOf invLst__Refresh_Needed
                AddHandler invLst.Import_Request, AddressOf Import_Start
                tp.Controls.Add(invLst)
                invLst.Dock = DockStyle.Fill
                Active_List_Pages.Add(tp)
                Active_List_List.Add(invLst)
                Me.tcParts.TabPages.Add(tp)
            Next
            Dim tpN As New TabPage
            tpN.Name = "tpPartList_No"
            tpN.Text = "Not Grouped"
            Dim invNLst As New ucInvList
            ' The list behind the "Not Grouped" tab is set up with a group record of ID -1 titled
            ' "No Group".
            invNLst.Setup(New Part_Group__Detail With {.ID = -1, .Title = "No Group"}, inv)
            AddHandler invNLst.Item_Updated, AddressOf invLst__Item_Updated
            AddHandler invNLst.Refresh_Needed, AddressOf invLst__Refresh_Needed
            AddHandler invNLst.Import_Request, AddressOf Import_Start
            tpN.Controls.Add(invNLst)
            invNLst.Dock = DockStyle.Fill
            Active_List_Pages.Add(tpN)
            Active_List_List.Add(invNLst)
            Me.tcParts.TabPages.Add(tpN)

            Dim tp0 As New TabPage
            tp0.Name = "tpPartList_All"
            tp0.Text = "All Parts"
            Dim invLst0 As New ucInvList
            ' The "All Parts" list is set up with Nothing in place of a group.
            invLst0.Setup(Nothing, inv)
            AddHandler invLst0.Item_Updated, AddressOf invLst__Item_Updated
            AddHandler invLst0.Refresh_Needed, AddressOf invLst__Refresh_Needed
            AddHandler invLst0.Import_Request, AddressOf Import_Start
            tp0.Controls.Add(invLst0)
            invLst0.Dock = DockStyle.Fill
            Active_List_Pages.Add(tp0)
            Active_List_List.Add(invLst0)
            Me.tcParts.TabPages.Add(tp0)
        Else
            Dim tp As New TabPage
            tp.Name = "tpPartList_All"
            tp.Text = "All Parts"
            Dim invLst As New ucInvList
            invLst.Setup(Nothing, inv)
            AddHandler invLst.Item_Updated, AddressOf invLst__Item_Updated
            AddHandler invLst.Refresh_Needed, AddressOf invLst__Refresh_Needed
            AddHandler invLst.Import_Request, AddressOf Import_Start
            tp.Controls.Add(invLst)
            invLst.Dock = DockStyle.Fill
            Active_List_Pages.Add(tp)
            Active_List_List.Add(invLst)
            Me.tcParts.TabPages.Add(tp)
        End If
        buttRefresh.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs on the worker thread started in MA_Selected: reads the pricing group's cache file,
    ''' tracks the newest GMT_Changed among its items, adds them to inv.Active_Parts on the form's
    ''' thread, then sends request 4002 with that time plus the pricing group and MA ids.
    ''' </summary>
    Private Sub Load__Parts()
        ' Baseline kept when there is no cache file or it holds no items, so the request then
        ' carries this date.
        Dim NewestUpdate As New Date(2000, 1, 1, 0, 0, 0, 0)
        Dim cached As New List(Of Inv_Item__Detail)
        If IO.File.Exists(Paths.Data_Parts & inv.Selected_Pricing_Group.AutoNum & ".dat") Then
            Dim data As String = IO.File.ReadAllText(Paths.Data_Parts & inv.Selected_Pricing_Group.AutoNum & ".dat")
            Do While Not String.IsNullOrEmpty(data)
                Dim iTem As New Inv_Item__Detail
                iTem.DeCompile(data)
                If iTem.GMT_Changed > NewestUpdate Then NewestUpdate = iTem.GMT_Changed
                cached.Add(iTem)
            Loop
        End If
        ' Invoke waits until the form's thread has added the cached items, so they are in
        ' inv.Active_Parts before request 4002 goes out.
        Me.Invoke(New MethodInvoker(Sub() inv.Active_Parts.AddRange(cached)))
        WCF_Engine.SendData(4002, WCF_Engine.Sections.Accounting, 0, my_page_id, {Date_TS.get_SDT(NewestUpdate)}, {inv.Selected_Pricing_Group.AutoNum, inv.Selected_MA.AutoNum}, Nothing)
        Me.Invoke(New MethodInvoker(AddressOf Load__Parts__Finished))
    End Sub

    Private Sub Load__Parts__Finished()

    End Sub

    Private Sub invLst__Refresh_Needed(ByVal pageid As Long)
        Refresh_ALL_Lists(my_page_id)
    End Sub

    ''' <summary>
    ''' Passes on the page id of the list that raised the change, whereas invLst__Refresh_Needed
    ''' passes my_page_id.
    ''' </summary>
    Private Sub invLst__Item_Updated(ByVal targetItem As Inv_Item__Detail, ByVal source_Page_ID As Long)
        Refresh_ALL_Lists(source_Page_ID)
    End Sub


    Private Sub Data_to_decompilev2(ByVal data As String)
        Dim d As String = data
        Dim BC As String = Cut(d, "wzfu`")
        Enable_Add_Buttons(False)

        ' True means a follow-up 4002 request is outstanding, so owner loading must not start yet
        ' and the add buttons stay disabled.
        If Active_Parts__Decompilev2(BC) Then Exit Sub


        Owners_To_Check.Clear()
        For Each vD In inv.Selected_Vehicles
            Owners_To_Check.Enqueue(vD.AutoNum)
        Next
        ' Maximum is the queue length before the first Dequeue. With no vehicles nothing is
        ' requested and the add buttons come back at once.
        If Owners_To_Check.Count > 0 Then
            pbAP.Value = 0
            pbAP.Maximum = Owners_To_Check.Count
            pbAP.Visible = True
            Dim targetID As Long = Owners_To_Check.Dequeue

            IDSS.WCF_Engine.Send_Data__Phaseout(4200, 0, IDSS.WCF_Engine.Sections.Accounting, my_page_id, Nothing, {targetID}, Nothing)
        Else
            Enable_Add_Buttons(True)
        End If
    End Sub

    Private Sub Data_to_decompile(ByVal data As String)
        Dim d As String = data
        Dim BC As String = Cut(d, "wzfu`")
        Enable_Add_Buttons(False)

        inv.Active_Parts.Clear()
        Active_Parts__Decompile(BC)

        Owners_To_Check.Clear()
        For Each vD In inv.Selected_Vehicles
            Owners_To_Check.Enqueue(vD.AutoNum)
        Next
        If Owners_To_Check.Count > 0 Then
            pbAP.Value = 0
            pbAP.Maximum = Owners_To_Check.Count
            pbAP.Visible = True
            Dim targetID As Long = Owners_To_Check.Dequeue
            IDSS.WCF_Engine.Send_Data__Phaseout(4200, 0, IDSS.WCF_Engine.Sections.Accounting, my_page_id, Nothing, {targetID}, Nothing)
        Else
            Enable_Add_Buttons(True)
        End If
    End Sub

    ''' <summary>
    ''' For the first vehicle matching owner_ID, reads id and location pairs from owner_parts and
    ''' sets the location on that vehicle's stock item for the part's title, creating a zero-count
    ''' stock item when none exists; ids with no inventory item are skipped.
    ''' </summary>
    Private Sub Grab_Data__Show_Owner_Part_Loc(ByVal owner_ID As Long, ByVal owner_parts As String)
        For Each veh As Vehicles.Vehicle_Details In inv.Selected_Vehicles
            If veh.AutoNum = owner_ID Then
                Dim d As String = owner_parts
                Do While Not String.IsNullOrEmpty(d)
                    Dim innerd As String = Cut(d, "(o3#")
                    Dim ID As Long = sLong(Cut(innerd, "*Z2"))
                    Dim Loc As String = Cut(innerd, "*Z2")
                    Dim item As Inv_Item__Detail = get_Inv_Item(ID)
                    If Not IsNothing(item) Then
                        Dim si As Stock_Item = veh.get_Stock_Item(item.Part_Title)
                        If IsNothing(si) Then
                            si = New Stock_Item
                            si.Stock_Count = 0
                            si.Part_Title = item.Part_Title
                            si.Part_Location = Loc
                            veh.Item_Stock.Add(si)
                        End If
                        si.Part_Location = Loc
                    End If
                Loop
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends the next queued owner's 4200 request before processing this one, so one owner request
    ''' is in flight at a time.
    ''' </summary>
    Private Sub Grab_Data__Show_Owner(ByVal owner_ID As Long, ByVal owner_parts As String)
        Dim recursAgain As Boolean = False

        ' With three vehicles: Maximum is 3 and the first Dequeue leaves 2, so the first reply
        ' sets 1, the second 2, the third 3, and with the queue then empty the third reply
        ' finishes the load.
        pbAP.Value = pbAP.Maximum - Owners_To_Check.Count
        If Owners_To_Check.Count > 0 Then
            Dim targetID As Long = Owners_To_Check.Dequeue
            IDSS.WCF_Engine.Send_Data__Phaseout(4200, 0, IDSS.WCF_Engine.Sections.Accounting, my_page_id, Nothing, {targetID}, Nothing)
        Else
            recursAgain = True
        End If


        For Each veh As Vehicles.Vehicle_Details In inv.Selected_Vehicles
            If veh.AutoNum = owner_ID Then
                veh.DeCompile__Parts(owner_parts)
                For Each invlst In Active_List_List
                    invlst.Add_Vehicle_To_GX(veh)
                Next
                Exit For
            End If
        Next

        ' Sent for every owner reply, including the last, with code 4250 and the owner's id.
        IDSS.WCF_Engine.Send_Data__Phaseout(4250, 0, IDSS.WCF_Engine.Sections.Accounting, my_page_id, Nothing, {owner_ID}, Nothing)

        ' Only after the last owner: add buttons return, progress hides, and grid columns are
        ' sized once rather than per owner.
        If recursAgain Then
            Enable_Add_Buttons(True)
            pbAP.Visible = False
            For Each invlst In Active_List_List
                invlst.gxActive_Parts.AutoSizeColumns()
            Next
        End If

    End Sub


    ''' <summary>
    ''' Parses every item, assigns tracking groups, and adds any new supplier, part type or colour
    ''' to inv's lookup lists; then rebuilds the create-order menu with one entry per supplier and
    ''' notifies every tab. inv.Active_Parts is not sorted here.
    ''' </summary>
    Private Sub Active_Parts__Decompile(ByVal parts As String)
        Dim NewItem As New Inv_Item__Detail
        Do While Not String.IsNullOrEmpty(parts)
            NewItem = New Inv_Item__Detail
            NewItem.DeCompile(parts)
            NewItem.update_Tracking_Groups(inv.Part_Groups)
            If Not inv.Supplier_Title_List.Contains(NewItem.Supplier) Then
                inv.Supplier_Title_List.Add(NewItem.Supplier)
            End If
            If Not inv.Part_Type_List.Contains(NewItem.Part_Type) Then
                inv.Part_Type_List.Add(NewItem.Part_Type)
            End If
            If Not inv.Color_List.Contains(NewItem.get_Color_WIN) Then
                inv.Color_List.Add(NewItem.get_Color_WIN)
            End If
            inv.Active_Parts.Add(NewItem)
        Loop
        ' Sorted after all items are in, so the supplier menu below is alphabetical; Color_List
        ' keeps arrival order.
        inv.Supplier_Title_List.Sort()
        inv.Part_Type_List.Sort()

        dropdownbuttCreateOrder.DropDownItems.Clear()
        For Each supID As String In inv.Supplier_Title_List
            ' Each supplier title becomes a menu item sharing menu_used__Create_Order as its click
            ' handler.
            dropdownbuttCreateOrder.DropDownItems.Add(supID, Nothing, AddressOf menu_used__Create_Order)
        Next

        For Each invlst In Active_List_List
            invlst.Decompile_Arrived()
        Next
    End Sub

    ''' <summary>
    ''' Merges a batch into inv.Active_Parts by AutoNum: an old item with the same AutoNum is
    ''' removed, then the new one is added unless Deleted_By is set, so an update replaces and a
    ''' deletion removes. Returns True when another batch was requested, False once lists and tabs
    ''' are rebuilt.
    ''' </summary>
    Private Function Active_Parts__Decompilev2(ByVal parts As String) As Boolean
        Dim NewItem As New Inv_Item__Detail
        Dim Item_Counter As Integer = 0
        Dim NewestUpdate As New Date(2000, 1, 1, 0, 0, 0)

        If Not String.IsNullOrEmpty(parts) Then
            Do While Not String.IsNullOrEmpty(parts)
                NewItem = New Inv_Item__Detail
                NewItem.DeCompile(parts)
                Item_Counter += 1
                If NewItem.GMT_Changed > NewestUpdate Then NewestUpdate = NewItem.GMT_Changed

                'check if already exists in list
                For Each oldItem In inv.Active_Parts
                    ' Exit For right after Remove leaves the loop before enumeration goes on over
                    ' the changed list, and at most one old copy is removed per item.
                    If oldItem.AutoNum = NewItem.AutoNum Then
                        inv.Active_Parts.Remove(oldItem)
                        Exit For
                    End If
                Next


                If String.IsNullOrEmpty(NewItem.Deleted_By) Then
                    inv.Active_Parts.Add(NewItem)
                Else
                    ' Deleted items are not kept, so their change time is pushed onto the first
                    ' item instead; the newest GMT_Changed in the saved cache then still covers
                    ' the deletion when Load__Parts reads it back.
                    If inv.Active_Parts.Count > 0 AndAlso inv.Active_Parts(0).GMT_Changed < NewItem.GMT_Changed Then
                        inv.Active_Parts(0).GMT_Changed = NewItem.GMT_Changed
                    End If
                End If
            Loop

            ' A reply of exactly 1000 items is taken to mean more remain, and the next request
            ' starts from this batch's newest change time. If 2,300 changes arrive as 1000, 1000
            ' and 300, two follow-ups are sent and only the 300 batch reaches the cache write and
            ' rebuild below.
            If Item_Counter = 1000 Then
                'Need To Get More data
                WCF_Engine.SendData(4002, WCF_Engine.Sections.Accounting, 0, my_page_id, {Date_TS.get_SDT(NewestUpdate)}, {inv.Selected_Pricing_Group.AutoNum, inv.Selected_MA.AutoNum}, Nothing)

                Return True

            End If

            ' The cache is replaced whole with every current item, only when a non-empty final
            ' batch arrives; an empty reply leaves the old file.
            If Not IO.Directory.Exists(Paths.Data_Parts) Then IO.Directory.CreateDirectory(Paths.Data_Parts)
            If IO.File.Exists(Paths.Data_Parts & inv.Selected_Pricing_Group.AutoNum & ".dat") Then
                IO.File.Delete(Paths.Data_Parts & inv.Selected_Pricing_Group.AutoNum & ".dat")
            End If
            Dim comp As String = ""
            For Each item In inv.Active_Parts
                comp &= item.Compile
            Next
            IO.File.WriteAllText(Paths.Data_Parts & inv.Selected_Pricing_Group.AutoNum & ".dat", comp)

        End If
        ' Runs on every non-batched return, empty replies included. The supplier, type and colour
        ' lists are only added to here, never cleared.
        inv.Active_Parts.Sort(Function(x, y) x.Part_Title.CompareTo(y.Part_Title))


        For Each NewItem In inv.Active_Parts
            NewItem.update_Tracking_Groups(inv.Part_Groups)
            If Not inv.Supplier_Title_List.Contains(NewItem.Supplier) Then
                inv.Supplier_Title_List.Add(NewItem.Supplier)
            End If
            If Not inv.Part_Type_List.Contains(NewItem.Part_Type) Then
                inv.Part_Type_List.Add(NewItem.Part_Type)
            End If
            If Not inv.Color_List.Contains(NewItem.get_Color_WIN) Then
                inv.Color_List.Add(NewItem.get_Color_WIN)
            End If
        Next
        inv.Supplier_Title_List.Sort()
        inv.Part_Type_List.Sort()

        dropdownbuttCreateOrder.DropDownItems.Clear()
        For Each supID As String In inv.Supplier_Title_List
            dropdownbuttCreateOrder.DropDownItems.Add(supID, Nothing, AddressOf menu_used__Create_Order)
        Next

        For Each invlst In Active_List_List
            invlst.Decompile_Arrived()
        Next
        Return False
    End Function

    ''' <summary>
    ''' Re-reads the groups from the selected MA and reassigns groups on every active part so items
    ''' match the new group list.
    ''' </summary>
    Private Sub ReBuild_Parts_Groups()
        Decompile_Part_Groups()

        For Each inv_item In inv.Active_Parts
            inv_item.update_Tracking_Groups(inv.Part_Groups)
        Next
    End Sub

    ''' <summary>
    ''' With duplicate titles the first in title order is returned; Nothing when none matches.
    ''' </summary>
    Private Function get_Part_Group(ByVal title As String) As Part_Group__Detail
        For Each PG As Part_Group__Detail In inv.Part_Groups
            If PG.Title = title Then Return PG
        Next
        Return Nothing
    End Function

    Private Function get_Part_Group(ByVal id As Integer) As Part_Group__Detail
        For Each pG As Part_Group__Detail In inv.Part_Groups
            If pG.ID = id Then Return pG
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns "Unk" when no group has the id, so it never returns Nothing.
    ''' </summary>
    Private Function get_Part_Group__Title(ByVal id As Integer) As String
        For Each pG As Part_Group__Detail In inv.Part_Groups
            If pG.ID = id Then Return pG.Title
        Next
        Return "Unk"
    End Function

    ''' <summary>
    ''' Matches on title, so with two vehicles of the same title only the first in
    ''' inv.Selected_Vehicles is found.
    ''' </summary>
    Private Function get_Vehicle(ByVal ownerName As String) As Vehicle_Details
        For Each c As Vehicle_Details In inv.Selected_Vehicles
            If c.Title = ownerName Then Return c
        Next
        Return Nothing
    End Function

    Private Function get_Vehicle(ByVal vID As Long) As Vehicle_Details
        For Each c As Vehicle_Details In inv.Selected_Vehicles
            If c.AutoNum = vID Then Return c
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the location search modally, with its Location_Selected event routed to this form's
    ''' Location_Selected.
    ''' </summary>
    Private Sub buttMA_Click(sender As Object, e As EventArgs) Handles buttMA.Click
        Dim frm As New frm_Location__Search
        AddHandler frm.Location_Selected, AddressOf Location_Selected
        frm.ShowDialog()
    End Sub

End Class
