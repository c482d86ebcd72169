''' <summary>
''' Loads a pricing group's inventory from the web service into the parts grid, with one stock
''' column per owner, and then loads the stock orders for that set of owners into a second grid.
''' Each button handler starts a background thread that calls the service's Inventory method with a
''' different numeric request code. The thread then marshals its results back to the UI through
''' Invoke or BeginInvoke, where the grids are rebuilt. Owner_List is the shared state: it is filled
''' as owner columns are added and then joined with "*" to scope the used-parts and order requests,
''' so orders can only load after an inventory refresh has populated it. Active_Orders mirrors the
''' order grid, and menus and double-clicks search it by AutoNum.
''' </summary>
Public Class frm_Inventory_Control
    ''' <summary>
    ''' Set from the pricing textbox on Refresh and read by the Grab_Data worker thread; later
    ''' reloads through Grab_Data__Start reuse the last value.
    ''' </summary>
    Private Group_ID As Long
    Private Vehicle_ID As Long
    ''' <summary>
    ''' Cleared when the parts grid is rebuilt, then one entry is added per owner column in column
    ''' order; this order is also the order of the "*"-joined owner string.
    ''' </summary>
    Private Owner_List As New List(Of String)
    ''' <summary>
    ''' Rebuilt on each order load in the same order as the gxOrders rows, so an order can be found
    ''' from a row by its AutoNum.
    ''' </summary>
    Private Active_Orders As New List(Of IDSS.Inventory.Stock_Order)
    ''' <summary>
    ''' Set on load to the first master account; MA_Selected filters pricing groups by its AutoNum.
    ''' </summary>
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail = Nothing
#Region " FORM "
    Private Sub frm_Inventory_Control_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'select master account
        Selected_MA = IDSS.Master_Account.MA_Mgr.Master_Accounts(0)
        ' Must run after Selected_MA is assigned, because it reads Selected_MA.AutoNum.
        MA_Selected()

        Dim LastPricing_ID As Long = 0
        Dim LastVehicle_ID As Long = 0

        ' If reading a setting fails, the exception is swallowed and that id stays 0.
        Try
            LastPricing_ID = My.Settings.Last_Pricing_ID
            LastVehicle_ID = My.Settings.Last_Vehicle_ID
        Catch ex As Exception

        End Try

        ' Zero means no id was saved, so Loc_ID of Locs.Location(1) is used instead.
        If LastPricing_ID = 0 Then
            LastPricing_ID = Locs.Location(1).Loc_ID
        End If

        ' Only positive ids are shown; if both the saved id and the fallback are 0, the box stays
        ' blank.
        If LastPricing_ID > 0 Then
            txtPricing_ID.Text = LastPricing_ID.ToString
        End If
        If LastVehicle_ID > 0 Then
            txtVehicle_ID.Text = LastVehicle_ID.ToString
        End If

        Setup_GX()
    End Sub

    Private Sub MA_Selected()
        'Update Pricing ID List
        cmbPricing_Group.Items.Clear()
        ' Only groups whose MA_ID equals the selected account's AutoNum are listed, each by its
        ' Title.
        For Each pricinggroup In IDSS.Pricing.Pricing_Groups
            If pricinggroup.MA_ID = Selected_MA.AutoNum Then
                cmbPricing_Group.Items.Add(pricinggroup.Title)
            End If
        Next

        'Update Vehicle ID List
        For Each m In IDSS.Vehicles.Vehicle_List
        Next
    End Sub

    ''' <summary>
    ''' gx gets an empty root table here and is given its columns later by Grab_Data__Show_Parts.
    ''' gxOrders gets fixed column keys that must match the names written in Load_Orders__Show_Data.
    ''' </summary>
    Private Sub Setup_GX()
        'clear
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        gx.Visible = True

        'orders
        gxOrders.RootTable = New Janus.Windows.GridEX.GridEXTable

        ' The hidden AutoNum column holds the key that the context menus and double-click use to
        ' find a row's order in Active_Orders.
        Dim gxcol As New Janus.Windows.GridEX.GridEXColumn("AutoNum")
        gxcol.Visible = False
        gxOrders.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Order PO")
        gxOrders.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("DT Entered")
        gxOrders.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Owner ID")
        gxOrders.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Mfg")
        gxOrders.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Qty Expected")
        gxOrders.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Fulfilled")
        gxOrders.RootTable.Columns.Add(gxcol)
    End Sub
#End Region
#Region " GRID: PARTS / INVENTORY"
    ''' <summary>
    ''' Refresh and Import are enabled only when the box is non-empty. Whitespace counts as
    ''' non-empty, so Refresh still validates the value itself.
    ''' </summary>
    Private Sub txtPricing_ID_TextChanged(sender As Object, e As System.EventArgs)
        If String.IsNullOrEmpty(txtPricing_ID.Text) Then
            buttRefresh.Enabled = False
            buttImport.Enabled = False
        Else
            buttRefresh.Enabled = True
            buttImport.Enabled = True
        End If
    End Sub

    Private Sub buttRefresh_Click(sender As Object, e As System.EventArgs) Handles buttRefresh.Click
        Group_ID = sLong(txtPricing_ID.Text.Trim)
        ' A zero result from sLong stops here, before any thread starts or any setting is saved.
        If Group_ID = 0 Then
            MessageBox.Show("Invalid Pricing ID")
            Exit Sub
        End If

        ' Stays disabled until Grab_Data__Finished runs, so a second load cannot overlap the
        ' first.
        buttRefresh.Enabled = False
        Dim new_thread As New System.Threading.Thread(AddressOf Grab_Data)
        new_thread.Start()

        ' Saved right after the thread starts, so the ids are remembered even if the load then
        ' fails.
        My.Settings.Last_Pricing_ID = sLong(txtPricing_ID.Text.Trim)
        My.Settings.Last_Vehicle_ID = sLong(txtVehicle_ID.Text.Trim)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Reloads without validating or touching the buttons and reuses the current Group_ID. Fulfil
    ''' replies and the part list form's Saved_All event call it.
    ''' </summary>
    Private Sub Grab_Data__Start()
        Dim new_thread As New System.Threading.Thread(AddressOf Grab_Data)
        new_thread.Start()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. The first request returns text that is cut into a leading segment
    ''' and an owner list. For each owner, a second request fetches that owner's stock. The UI
    ''' updates are chained: each BeginInvoke is ended before the next is queued, so the parts grid
    ''' is rebuilt before any owner column is added, and owners are applied in list order.
    ''' </summary>
    Private Sub Grab_Data()
        Dim data() As Byte = Nothing
        Try
            ' If the request fails, data stays Nothing, the parsing is skipped and only the
            ' finishing step runs, which re-enables the buttons.
            data = My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("SERVICE_PASSWORD", 100, Group_ID.ToString, "", "", "")
        Catch ex As Exception
            MessageBox.Show("Error loading inventory: " & ex.Message)
        End Try

        If IsNothing(data) = False Then
            Dim str As String = System.Text.Encoding.UTF8.GetString(data)
            Dim owner_title As String = Cut(str, "wzfu`")
            Dim parts As String = Cut(str, "}ohu~")

            ' Despite its variable name, this first segment is what Grab_Data__Show_Parts decodes
            ' into part rows.
            Dim result = Me.BeginInvoke(New Grab_Data__Show_PartsDel(AddressOf Grab_Data__Show_Parts), owner_title)

            ' Each pass takes one owner id, requests its stock and queues a column for it. A
            ' failed request for one owner is swallowed, so the remaining owners still load.
            Do Until String.IsNullOrEmpty(parts)
                Dim owner As String = Cut(parts, "z|wn")
                'grab part data
                Try
                    str = System.Text.Encoding.UTF8.GetString(My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("SERVICE_PASSWORD", 200, owner, "", "", ""))
                    ' Waits for the previously queued UI call before queueing the next, keeping
                    ' Show_Parts ahead of every Show_Owner and the owner columns in order.
                    Me.EndInvoke(result)

                    result = Me.BeginInvoke(New Grab_Data__Show_OwnerDel(AddressOf Grab_Data__Show_Owner), owner, str)
                Catch ex As Exception

                End Try
            Loop

            ' Waits for the last queued update, so Finished sees the complete Owner_List.
            Me.EndInvoke(result)
        End If

        Me.Invoke(New MethodInvoker(AddressOf Grab_Data__Finished))
    End Sub

    Private Delegate Sub Grab_Data__Show_OwnerDel(ByVal owner_title As String, ByVal owner_parts As String)
    Private Delegate Sub Grab_Data__Show_PartsDel(ByVal parts As String)

    ''' <summary>
    ''' Re-enables the grid and buttons. If owners were found, it chains into the order load, whose
    ''' own finish re-enables buttGetFulfilledOrders. Otherwise it enables that button here.
    ''' </summary>
    Private Sub Grab_Data__Finished()
        gx.Enabled = True
        buttRefresh.Enabled = True
        buttParts_Used.Enabled = True

        If Owner_List.Count > 0 Then
            Load_Orders__Start()
        Else
            buttGetFulfilledOrders.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Adds a column keyed by the owner id, then decodes Stock_Item records one by one. Each
    ''' Stock_Count goes into the first row whose Part cell equals Part_Title, so items with no
    ''' matching row are dropped and repeated titles fill only the first row.
    ''' </summary>
    Private Sub Grab_Data__Show_Owner(ByVal owner_title As String, ByVal owner_parts As String)
        Owner_List.Add(owner_title)
        gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn(owner_title))

        'parts
        Do Until String.IsNullOrEmpty(owner_parts)
            Dim inv As New IDSS.Inventory.Stock_Item
            inv.DeCompile(owner_parts)

            'add to matching row
            For Each gxrow In gx.GetRows
                If gxrow.Cells("Part").Value = inv.Part_Title Then
                    'add to row
                    gxrow.BeginEdit()
                    gxrow.Cells(owner_title).Value = inv.Stock_Count
                    gxrow.EndEdit()
                    Exit For
                End If
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Clears rows, columns and Owner_List together, so a refresh never keeps owner columns or
    ''' owners from the previous group. The column keys set here are the ones Show_Owner matches on
    ''' ("Part") and the menus read ("AutoNum", "Part").
    ''' </summary>
    Private Sub Grab_Data__Show_Parts(ByVal parts As String)
        gx.Enabled = False

        gx.ClearItems()
        gx.RootTable.Columns.Clear()
        Owner_List.Clear()


        Dim gxcol As New Janus.Windows.GridEX.GridEXColumn("AutoNum")
        gxcol.Visible = False
        gx.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Part")
        gx.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Retail")
        gx.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Cost of Part")
        gx.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("SKU")
        gx.RootTable.Columns.Add(gxcol)

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Mfg")
        gx.RootTable.Columns.Add(gxcol)

        Dim p As New IDSS.Inventory.Inv_Item
        Do Until String.IsNullOrEmpty(parts)
            p = New IDSS.Inventory.Inv_Item
            p.DeCompile(parts)

            Dim row = gx.AddItem()
            row.BeginEdit()
            row.Cells("AutoNum").Value = p.AutoNum
            ' The prices are stored as currency strings formatted with the current culture; for
            ' example, 12.5 becomes "$12.50" under en-US.
            row.Cells("Cost of Part").Value = p.Cost_of_Good.ToString("c")
            row.Cells("Part").Value = p.Part_Title
            row.Cells("Retail").Value = p.Retail_Price.ToString("c")
            row.Cells("SKU").Value = p.SKU
            row.Cells("Mfg").Value = p.Mfg
            row.EndEdit()
        Loop

        ' Columns are sized after all rows are filled, so widths fit the loaded values.
        gx.AutoSizeColumns()
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
    End Sub
    ''' <summary>
    ''' Only a right-click with at least one selected row opens the menu, and its header shows the
    ''' Part of the first selected row.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If gx.SelectedItems.Count = 0 Then Exit Sub

            Dim cm As New ContextMenu

            cm.MenuItems.Add("Selected: " & gx.SelectedItems(0).GetRow.Cells("Part").Value)
            cm.MenuItems.Add(" - ")
            cm.MenuItems.Add("Rename Part")
            cm.MenuItems.Add(" - ")
            cm.MenuItems.Add("Delete Part")

            cm.Show(sender, e.Location)
        End If
    End Sub

    Private Sub menu__Delete_Part()
        MessageBox.Show("Are you sure you want to delete this part?  It will clear out all inventories!", "Delete Part", MessageBoxButtons.YesNoCancel)
    End Sub
#End Region
#Region " IMPORT DATA - buttImport_Click "
    ''' <summary>
    ''' Reads the clipboard text, takes its first line and splits it at tabs into five fields, in
    ''' the order of the columns Excel copies, then shows those fields.
    ''' </summary>
    Private Sub buttImport_Click(sender As Object, e As System.EventArgs) Handles buttImport.Click
        If MessageBox.Show("You must select/highlight all of your entries in excel and right click copy them to your clipboard.  The columns should be listed as follows:  Part Title, Retail Price, Cost of Good, SKU, and Mfg" & vbNewLine & vbNewLine & "Press Yes to continue", "Import", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            Dim data As String = Clipboard.GetText()

            ' A missing clipboard text becomes an empty string, so Cut always receives a string.
            If data Is Nothing Then
                data = ""
            End If

            Dim line As String = Cut(data, vbNewLine)

            Dim part_title As String = Cut(line, vbTab)
            Dim retail_price As String = Cut(line, vbTab)
            Dim cost_of_good As String = Cut(line, vbTab)
            Dim sku As String = Cut(line, vbTab)
            Dim mfg As String = Cut(line, vbTab)


            MessageBox.Show("First line clipped below, Press yes to continue." & vbNewLine & vbNewLine & "Part: " & part_title & vbNewLine & "Retail: " & retail_price & vbNewLine & "CoG: " & cost_of_good & vbNewLine & "SKU: " & sku & vbNewLine & "Mfg: " & mfg & vbNewLine, "Import", MessageBoxButtons.YesNoCancel)

        End If
    End Sub

#End Region
#Region " LOAD USED PARTS FROM JOBS - buttParts_Used_Click "
    Private Sub buttParts_Used_Click(sender As Object, e As System.EventArgs) Handles buttParts_Used.Click
        ' Stays disabled until Load_Used_Parts__Finished runs on the UI thread.
        buttParts_Used.Enabled = False
        Dim new_thread As New System.Threading.Thread(AddressOf Load_Used_Parts)
        new_thread.Start()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. Owners are joined with a trailing "*" each, so owners A and B give
    ''' "A*B*". An empty reply or "X" means no parts; otherwise the part list form opens on the UI
    ''' thread. Exceptions are swallowed, and the finishing step always runs.
    ''' </summary>
    Private Sub Load_Used_Parts()
        Dim data() As Byte = Nothing
        Try
            'create owner string
            Dim s As String = ""
            For Each owner As String In Owner_List
                s += owner & "*"
            Next

            data = My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("SERVICE_PASSWORD", 300, s, "", "", "")

            s = System.Text.Encoding.UTF8.GetString(data)
            If String.IsNullOrEmpty(s) Or s = "X" Then
                MessageBox.Show("No Parts Found")
            Else
                Me.Invoke(New PassStringDelegate(AddressOf Load_Used_Parts__Open), s)
            End If
        Catch ex As Exception

        End Try

        Me.Invoke(New MethodInvoker(AddressOf Load_Used_Parts__Finished))
    End Sub

    Private Sub Load_Used_Parts__Finished()
        buttParts_Used.Enabled = True
    End Sub

    Private Sub Load_Used_Parts__Open(ByVal s As String)
        Dim new_frm As New frm_Inventory__Part_List(s, frm_Inventory__Part_List.Part_List_Mgr_Types.Used_Parts)
        ' Saving in the used-parts form reloads the order grid.
        AddHandler new_frm.Saved, AddressOf New_Order_Saved
        new_frm.Visible = True
        new_frm.BringToFront()
    End Sub
#End Region
#Region " ORDERS GRID - REFRESH ORDERS - LOADS DATA FROM DEVICE AND SHOWS IN GRID "
    Private Sub buttOpenOrders_Click(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub New_Order_Saved()
        Load_Orders__Start()
    End Sub

    ''' <summary>
    ''' Thread.Start passes a single object, so both options travel as a String array. Index 0 holds
    ''' the auto-open list, and index 1 holds the fulfilled flag as "True" or "False" text for the
    ''' service.
    ''' </summary>
    Private Sub Load_Orders__Start(Optional ByVal Auto_Open_These As String = "", Optional ByVal fulfilled As Boolean = False)
        Dim new_Thread As New Threading.Thread(AddressOf Load_Orders__Thread)
        new_Thread.Start(New String() {Auto_Open_These, fulfilled.ToString})
    End Sub
    Private Sub Load_Orders__Thread(ByVal Options() As String)
        Dim data() As Byte = Nothing
        Try
            'create owner string
            Dim s As String = ""
            For Each owner As String In Owner_List
                s += owner & "*"
            Next

            ' Options(1) is "True" only when the request comes from buttGetFulfilledOrders.
            data = My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("SERVICE_PASSWORD", 600, s, Options(1), "", "")
        Catch ex As Exception
            MessageBox.Show("Error loading orders: " & ex.Message)
        End Try

        Dim str As String = ""
        ' If the request fails, str stays empty, and Show_Data still runs and leaves both the grid
        ' and Active_Orders empty.
        If Not IsNothing(data) Then
            str = System.Text.Encoding.UTF8.GetString(data)
        End If

        Me.Invoke(New Load_Orders__Show_DataDel(AddressOf Load_Orders__Show_Data), str, Options(0))

        Me.Invoke(New MethodInvoker(AddressOf Load_Orders__Finished))
    End Sub
    Private Delegate Sub Load_Orders__Show_DataDel(ByVal s As String, ByVal Auto_Open_These As String)
    ''' <summary>
    ''' Clears Active_Orders and the grid together and refills both from the same decoded orders, so
    ''' each row has a matching Stock_Order. GMT_Stamp is shown converted to local time.
    ''' </summary>
    Private Sub Load_Orders__Show_Data(ByVal s As String, ByVal Auto_Open_These As String)
        Active_Orders.Clear()

        Dim order As New IDSS.Inventory.Stock_Order

        gxOrders.ClearItems()
        Do Until String.IsNullOrEmpty(s)
            order = New IDSS.Inventory.Stock_Order
            order.DeCompile(s)
            Active_Orders.Add(order)

            Dim gxrow = gxOrders.AddItem
            gxrow.BeginEdit()
            gxrow.Cells("AutoNum").Value = order.AutoNum
            gxrow.Cells("Order PO").Value = order.Order_PO
            gxrow.Cells("DT Entered").Value = order.GMT_Stamp.ToLocalTime
            gxrow.Cells("Owner ID").Value = order.Owner_ID
            gxrow.Cells("Mfg").Value = order.Mfg
            gxrow.Cells("Qty Expected").Value = order.Qty_Expected
            gxrow.Cells("Fulfilled").Value = order.Fulfilled
            gxrow.EndEdit()
        Loop

        gxOrders.AutoSizeColumns()
    End Sub
    Private Sub Load_Orders__Finished()
        buttGetFulfilledOrders.Enabled = True
    End Sub
#End Region
#Region " ORDERS GRID - RIGHT/LEFT CLICK BEHAVIOR "
    Private Sub gxOrders_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxOrders.MouseUp
        ' Only right-clicks on a non-empty selection get a menu.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        If gxOrders.SelectedItems.Count = 0 Then Exit Sub

        If gxOrders.SelectedItems.Count = 1 Then
            Dim cm As New ContextMenu
            ' The Tag carries the row's AutoNum, which menu__Open_Order and menu__Fulfill_Order
            ' compare against Active_Orders.
            cm.MenuItems.Add("Open Order", AddressOf menu__Open_Order).Tag = gxOrders.SelectedItems(0).GetRow.Cells("AutoNum").Value
            cm.MenuItems.Add("-")
            cm.MenuItems.Add("Mark Order Fulfilled", AddressOf menu__Fulfill_Order).Tag = gxOrders.SelectedItems(0).GetRow.Cells("AutoNum").Value
            cm.Show(sender, e.Location)
        Else
            'Multiple selected
            Dim cm As New ContextMenu
            ' With several rows selected, no Tag is set; the handlers read gxOrders.SelectedItems
            ' when the item is clicked.
            cm.MenuItems.Add("Open Orders", AddressOf menu__Open_Orders)
            cm.MenuItems.Add("Mark Orders Fulfilled", AddressOf menu__Fulfill_Orders)
            cm.Show(sender, e.Location)
        End If
    End Sub

    'fulfill
    Private Sub menu__Fulfill_Order(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sends the compiled form of the order whose AutoNum equals the menu Tag. If nothing
        ' matches, s stays empty and Fulfill_This returns at once.
        Dim s As String = ""
        For Each order In Active_Orders
            If order.AutoNum = CType(sender, MenuItem).Tag Then
                s += order.Compile
                Exit For
            End If
        Next

        Fulfill_This(s)
    End Sub

    Private Sub menu__Fulfill_Orders(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Compiled orders are concatenated in selection order, and selected rows with no matching
        ' order are skipped.
        Dim s As String = ""
        For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxOrders.SelectedItems
            For Each order In Active_Orders
                If order.AutoNum = i.GetRow.Cells("AutoNum").Value Then
                    s += order.Compile
                    Exit For
                End If
            Next
        Next

        Fulfill_This(s)
    End Sub

    ''' <summary>
    ''' Runs synchronously on the UI thread. The reply text is read with sBool, and a false result
    ''' shows an error instead of reloading.
    ''' </summary>
    Private Sub Fulfill_This(ByVal s As String)
        If String.IsNullOrEmpty(s) Then Exit Sub

        Try
            Dim data() As Byte = Nothing
            data = My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("SERVICE_PASSWORD", 700, s, "", "", "")

            ' A true reply reloads the inventory on a worker thread.
            If sBool(System.Text.Encoding.UTF8.GetString(data)) Then
                Grab_Data__Start()
            Else
                MessageBox.Show("Error fulfilling order")
            End If
        Catch ex As Exception
            MessageBox.Show("Error fulfilling order: " & ex.Message)
        End Try
    End Sub

    'open
    Private Sub menu__Open_Order(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the first order whose AutoNum matches the menu Tag.
        For Each order In Active_Orders
            If order.AutoNum = CType(sender, MenuItem).Tag Then
                Show_Order(order)
                Exit For
            End If
        Next
    End Sub

    Private Sub menu__Open_Orders(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim s As String = ""
        For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxOrders.SelectedItems
            For Each order In Active_Orders
                If order.AutoNum = i.GetRow.Cells("AutoNum").Value Then
                    s += order.Compile
                    Exit For
                End If
            Next
        Next

        ' The form opens only if at least one selected row matched an order.
        If String.IsNullOrEmpty(s) = False Then
            Show_Orders(s)
        End If
    End Sub

    ''' <summary>
    ''' Opens the order in the part list form, and Saved_All there reloads the inventory, which in
    ''' turn reloads the orders when owners exist.
    ''' </summary>
    Private Sub Show_Order(ByRef order As IDSS.Inventory.Stock_Order)
        Dim new_frm As New frm_Inventory__Part_List(order.Compile, frm_Inventory__Part_List.Part_List_Mgr_Types.Active_Order)
        AddHandler new_frm.Saved_All, AddressOf Grab_Data__Start
        new_frm.Visible = True
        new_frm.BringToFront()
    End Sub

    Private Sub Show_Orders(ByVal orderdata As String)
        Dim new_frm As New frm_Inventory__Part_List(orderdata, frm_Inventory__Part_List.Part_List_Mgr_Types.Active_Order)
        AddHandler new_frm.Saved_All, AddressOf Grab_Data__Start
        new_frm.Visible = True
        new_frm.BringToFront()
    End Sub

    Private Sub gxOrders_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxOrders.MouseDoubleClick
        ' A double-click opens only the first selected row's order, using the same AutoNum lookup
        ' as the menu.
        If gxOrders.SelectedItems.Count = 0 Then Exit Sub
        For Each order In Active_Orders
            If order.AutoNum = gxOrders.SelectedItems(0).GetRow.Cells("AutoNum").Value Then
                Show_Order(order)
                Exit For
            End If
        Next
    End Sub

#End Region

    Private Sub buttGetFulfilledOrders_Click(sender As Object, e As System.EventArgs) Handles buttGetFulfilledOrders.Click
        ' Re-enabled by Load_Orders__Finished once the fulfilled-order load completes.
        buttGetFulfilledOrders.Enabled = False
        Load_Orders__Start(, True)
    End Sub

    Private Sub cmbVehicles_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbVehicles.SelectedIndexChanged
    End Sub
End Class
