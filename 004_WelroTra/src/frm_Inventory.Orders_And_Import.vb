' Handles the order and import side of the inventory form. Choosing a location resolves a master
' account and its pricing group. Server replies are decoded into Used_Part_List, which gxUsed
' shows filtered by vehicle and part group. The same list is grouped into temporary stock orders,
' one per supplier and vehicle pair, which are sent to the server or written out as a shopping
' list. Imported part rows become inventory items queued in Import_List and passed to
' Import_Parts__Step. The threaded parsers reach that step through Invoke.
Partial Public Class frm_Inventory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disables TabControl1 and then scans the pricing groups for the first one whose MA_ID equals
    ''' the account's AutoNum. Only that match sets both button captions and calls MA_Selected. When
    ''' no group matches, buttPricing keeps the "No Pricing Group Found" text and nothing here
    ''' re-enables the tabs.
    ''' </summary>
    Private Sub Location_Selected(loc_id As Int64)
        inv.Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(loc_id)
        TabControl1.Enabled = False
        buttPricing.Text = "No Pricing Group Found"
        For Each group In IDSS.Pricing.Pricing_Groups
            If group.MA_ID = inv.Selected_MA.AutoNum Then
                inv.Selected_Pricing_Group = group
                buttMA.Text = inv.Selected_MA.Title
                buttPricing.Text = inv.Selected_Pricing_Group.Title
                MA_Selected()
                Exit For
            End If
        Next
    End Sub


    Private Sub buttPricing_Click(sender As Object, e As EventArgs) Handles buttPricing.Click
    End Sub

    ''' <summary>
    ''' The export is picked by the selected tab's Name. Any tab other than these three exports
    ''' nothing.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        Select Case TabControl1.SelectedTab.Name
            Case TabPage2.Name
                IDSS.Export_PHASEOUT.v2(gxVehicles, "Vehicles")
            Case tpUsed.Name
                IDSS.Export_PHASEOUT.v2(gxUsed, "Used Parts")
            Case tpOrders.Name
                IDSS.Export_PHASEOUT.v2(gxOrders, "Orders")
        End Select
    End Sub

    Private Sub frm_Inventory_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Connection__Data_Arrived is detached from the response event so later server replies are
        ' no longer delivered to this closing form.
        Shutting_Down = True
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
    End Sub


    Private Sub Used_Parts__Show(data As String)
        If data = "X" Then
            data = ""
        End If

        Do Until String.IsNullOrEmpty(data)
            Dim used_part As New IDSS.Inventory.Used_Stock_Item
            used_part.DeCompile(data)
            used_part_list__Add(used_part)
        Loop
        Reset_Vehicle_List()

        ' New Order is usable only when at least one used part was loaded.
        If Used_Part_List.Count = 0 Then
            buttNewOrder.Enabled = False
        Else
            buttNewOrder.Enabled = True
        End If
        buttRefresh_Used.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds gxUsed for Used_Vehicle. When no vehicle is set, the grid stays cleared and
    ''' disabled.
    ''' </summary>
    Private Sub Refresh_Used_Parts()
        gxUsed.ClearItems()
        gxUsed.Enabled = False
        If IsNothing(Used_Vehicle) = False Then
            Dim Tracking_Group As IDSS.Inventory.Part_Group__Detail
            Dim show_unsorted As Boolean
            Dim selected_group As String = ""

            ' "Not Grouped" matches parts tagged "0*". A known group matches its ID followed by
            ' "*". A name that finds no group turns filtering off, so every part of the vehicle is
            ' shown.
            If cmbPart_Group.Text = "Not Grouped" Then
                selected_group = "0*"
                show_unsorted = False
            Else
                Tracking_Group = get_Part_Group(cmbPart_Group.Text)
                If IsNothing(Tracking_Group) Then
                    show_unsorted = True
                    Tracking_Group = New IDSS.Inventory.Part_Group__Detail
                    Tracking_Group.ID = 0
                Else
                    selected_group = Tracking_Group.ID & "*"
                    show_unsorted = False
                End If
            End If

            For Each part In Used_Part_List
                If part.Vehicle_ID = Used_Vehicle.AutoNum Then
                    ' Blank tracking tags are filled first, so the group test below always has a
                    ' value to search.
                    Check_Used_Part__Tracking_Group(part)
                    ' The leading star anchors the match. For example, the tag "3*12*" becomes
                    ' "*3*12*". Group 12 searches for "*12*" and matches, while group 2 searches
                    ' for "*2*" and does not.
                    If show_unsorted OrElse ("*" & part.Tracking_Part_Group).Contains("*" & selected_group) Then
                        If Part_Already_Included(part.AutoNum, part.Vehicle_ID) = False Then
                            With gxUsed.AddItem
                                .BeginEdit()
                                .Cells("AutoNum").Value = part.AutoNum
                                .Cells("Mfg").Value = part.Mfg
                                ' Owner_Title is stored back on the part because Orders_Opt1 later
                                ' groups parts by this field.
                                part.Owner_Title = Get_Owner_Name(part.Vehicle_ID)
                                .Cells("Owner").Value = part.Owner_Title
                                .Cells("Part Title").Value = part.Part_Title
                                .Cells("SKU").Value = part.SKU
                                .Cells("Qty").Value = part.Qty
                                ' Stamps are held in UTC and shown in local time.
                                .Cells("Used On").Value = part.GMT_Stamp.ToLocalTime
                                .EndEdit()
                            End With
                        End If
                    End If
                End If
            Next
            gxUsed.AutoSizeColumns()
            gxUsed.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Linear search of inv.Selected_Vehicles by AutoNum. When nothing matches, it falls back to
    ''' the ID's text, for example 57 gives "57".
    ''' </summary>
    Private Function Get_Owner_Name(id As Int64) As String
        For Each person In inv.Selected_Vehicles
            If id = person.AutoNum Then
                Return person.Title
            End If
        Next
        Return id.ToString
    End Function


    Private Sub buttNewOrder_Click(sender As Object, e As EventArgs) Handles buttNewOrder.Click
        scOrders.Panel2Collapsed = False
        Orders_Opt1()
    End Sub

    ''' <summary>
    ''' Only a blank tag is filled, using the inventory item with the same part title. If there is
    ''' no such item, or the item has no groups, the tag becomes "0*" so the part falls under "Not
    ''' Grouped". Tags already set are left unchanged.
    ''' </summary>
    Private Sub Check_Used_Part__Tracking_Group(x As IDSS.Inventory.Used_Stock_Item)
        If String.IsNullOrEmpty(x.Tracking_Part_Group) Then
            Dim part As IDSS.Inventory.Inv_Item__Detail = get_Inv_Item(x.Part_Title)
            If IsNothing(part) Then
                x.Tracking_Part_Group = "0*"
            Else
                If String.IsNullOrEmpty(part.Tracking_Groups) Then
                    x.Tracking_Part_Group = "0*"
                Else
                    x.Tracking_Part_Group = part.Tracking_Groups
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the same group filter as Refresh_Used_Parts, but across all of Used_Part_List
    ''' regardless of vehicle. It collects the distinct suppliers (Mfg) and owner titles, then walks
    ''' every owner and supplier pair. Each matching item joins an existing temporary order with the
    ''' same supplier and Owner_ID, or else starts a new order.
    ''' </summary>
    Private Sub Orders_Opt1()
        Dim selected_group As String = ""
        Dim Tracking_Group As IDSS.Inventory.Part_Group__Detail
        Dim show_unsorted As Boolean

        If cmbPart_Group.Text = "Not Grouped" Then
            selected_group = "0*"
            show_unsorted = False
        Else
            Tracking_Group = get_Part_Group(cmbPart_Group.Text)
            If IsNothing(Tracking_Group) Then
                show_unsorted = True
                Tracking_Group = New IDSS.Inventory.Part_Group__Detail
                Tracking_Group.ID = 0
            Else
                selected_group = Tracking_Group.ID & "*"
                show_unsorted = False
            End If
        End If

        Dim Owners_List As New List(Of String)
        Dim Suppliers_List As New List(Of String)
        For Each x In Used_Part_List
            Check_Used_Part__Tracking_Group(x)
            If Suppliers_List.Contains(x.Mfg) = False Then
                Suppliers_List.Add(x.Mfg)
            End If
            If Owners_List.Contains(x.Owner_Title) = False Then
                Owners_List.Add(x.Owner_Title)
            End If
        Next
        ' The temporary orders are rebuilt from scratch on every call, so repeated calls do not
        ' stack duplicates.
        Order_Temp_List.Clear()
        For Each owner As String In Owners_List
            For Each Supplier In Suppliers_List
                For Each item In Used_Part_List
                    If item.Owner_Title = owner AndAlso item.Mfg = Supplier Then
                        If show_unsorted OrElse ("*" & item.Tracking_Part_Group).Contains("*" & selected_group) Then
                            For Each o In Order_Temp_List
                                If o.Supplier = Supplier And o.Owner_ID = item.Vehicle_ID Then
                                    o.Add_Item(item.Part_Title, item.Qty, item.AutoNum)
                                    ' Jumps to the end of the item loop's body so a merged item is
                                    ' not also added as a new order. The loop then continues with
                                    ' the next item.
                                    GoTo exit_loop
                                End If
                            Next
                            Dim o_new As New IDSS.Inventory.Stock_Order
                            o_new.Fulfilled = False
                            o_new.GMT_Stamp = Now.ToUniversalTime
                            o_new.Supplier = Supplier
                            ' The PO prefix is "MISC" unless the item's vehicle is found in
                            ' Selected_Vehicles, in which case the vehicle's Initials are used.
                            o_new.Order_PO = "MISC"
                            For Each v In inv.Selected_Vehicles
                                If v.AutoNum = item.Vehicle_ID Then
                                    o_new.Order_PO = v.Initials
                                    Exit For
                                End If
                            Next
                            ' Uses local month and day. For example, initials "AB" on 5 March give
                            ' "AB-0305-".
                            o_new.Order_PO &= "-" & Now.Month.ToString("00") & Now.Day.ToString("00") & "-"
                            o_new.Owner_ID = item.Vehicle_ID
                            o_new.Parts_Ordered = ""
                            o_new.Qty_Expected = 0
                            o_new.Add_Item(item.Part_Title, item.Qty, item.AutoNum)
                            Order_Temp_List.Add(o_new)
                        End If
                    End If
exit_loop:
                Next
            Next
        Next
        buttNew_Orders_Confirm.Enabled = False
        ' Request "4645" carries the pricing group, the number of temporary orders and the master
        ' account. Confirm stays disabled here and nothing in this method re-enables it.
        IDSS.WCF_Engine.Send_Data__Phaseout("4645", "", "", inv.Selected_Pricing_Group.AutoNum, Order_Temp_List.Count, 0, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting)
        Refresh_Temp_Orders()
    End Sub

    ''' <summary>
    ''' Builds one text block per temporary order. Each block has a "Supplier,PO" line, then a
    ''' "count,title" line for each part with ",SKU" added when a part in inv.Active_Parts has the
    ''' same title (the first match is used). Two blank lines separate the orders.
    ''' </summary>
    Private Sub Generate_Shopping_List(opt As Integer)
        Dim shopping_string As String
        shopping_string = "Shopping List - " & vbCrLf
        For Each o In Order_Temp_List
            shopping_string &= o.Supplier & "," & o.Order_PO & vbCrLf
            For Each e In o.Parts_Ordered_List
                shopping_string &= e.Stock_Count & "," & e.Part_Title
                For Each x In inv.Active_Parts
                    If x.Part_Title = e.Part_Title Then
                        shopping_string &= "," & x.SKU
                        Exit For
                    End If
                Next
                shopping_string &= vbCrLf
            Next
            shopping_string &= vbCrLf & vbCrLf
        Next
        IDSS.Export_PHASEOUT.v2(shopping_string, "Part Shopping")
    End Sub

    ''' <summary>
    ''' Rows come from Used_Order.Used_Parts__Order_List, and each row's owner title is refreshed
    ''' from the selected vehicles. When Used_Order is Nothing, the grid is only cleared.
    ''' </summary>
    Private Sub Refresh_Temp_Orders()
        gxOrder_Temp.ClearItems()
        If IsNothing(Used_Order) = False Then
            For Each ord In Used_Order.Used_Parts__Order_List
                With gxOrder_Temp.AddItem
                    .BeginEdit()
                    .Cells("AutoNum").Value = ord.AutoNum
                    .Cells("Mfg").Value = ord.Mfg
                    ord.Owner_Title = Get_Owner_Name(ord.Vehicle_ID)
                    .Cells("Owner").Value = ord.Owner_Title
                    .Cells("Part Title").Value = ord.Part_Title
                    .Cells("SKU").Value = ord.SKU
                    .Cells("Qty").Value = ord.Qty
                    .Cells("Used On").Value = ord.GMT_Stamp.ToLocalTime
                    .EndEdit()
                End With
            Next
            gxOrder_Temp.AutoSizeColumns()
        End If
    End Sub

    Private Sub buttNew_Orders_Confirm_Click(sender As Object, e As EventArgs) Handles buttNew_Orders_Confirm.Click
        New_Orders__Confirm()
    End Sub
    Private Sub buttNew_Orders_Cancel_Click(sender As Object, e As EventArgs) Handles buttNew_Orders_Cancel.Click
        New_Orders__Reset()
    End Sub
    ''' <summary>
    ''' Rebuilds each order's Parts_Ordered as a star-terminated list of part AutoNums, for example
    ''' parts 5 and 9 give "5*9*". The Compile output of every order is then joined and sent as
    ''' request 4650. scOrders stays disabled after sending.
    ''' </summary>
    Private Sub New_Orders__Confirm()
        scOrders.Enabled = False
        Dim s As String = ""
        Dim r As String = ""
        For Each ord In Order_Temp_List
            ord.Parts_Ordered = ""
            For Each x In ord.Parts_Autos
                ord.Parts_Ordered &= x.ToString & "*"
            Next
            s &= ord.Compile()
        Next
        IDSS.WCF_Engine.Send_Data__Phaseout(4650, s, r, 0, 0, 0, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting)
    End Sub

    ''' <summary>
    ''' Undoes a pending order batch by hiding the buttons, clearing the temporary list and grid,
    ''' and collapsing the panel. It then asks for the used parts again through Used_Parts__Refresh.
    ''' </summary>
    Private Sub New_Orders__Reset()
        buttNew_Orders_Confirm.Visible = False
        buttNew_Orders_Cancel.Visible = False
        gxOrder_Temp.ClearItems()
        Order_Temp_List.Clear()
        buttRefresh_Used.Enabled = True
        scOrders.Panel2Collapsed = True
        Used_Parts__Refresh()
    End Sub

    Private Sub buttRefresh_Used_Click(sender As Object, e As EventArgs) Handles buttRefresh_Used.Click
        Used_Parts__Refresh()
    End Sub


    Private Sub gxOrders_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxOrders.FormattingRow
        ' Rows whose Fulfilled cell reads "Yes" are greyed. Any exception while reading the cell
        ' is caught, and the row keeps its default style.
        Try
            If e.Row.Cells("Fulfilled").Value = "Yes" Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGray}
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the menu from the first selected row only. The PO item and the "Open Order" item both
    ''' carry the order's AutoNum in Tag for menu__Open_Order.
    ''' </summary>
    Private Sub gxOrders_MouseUp(sender As Object, e As MouseEventArgs) Handles gxOrders.MouseUp
        If gxOrders.SelectedItems.Count = 0 Then Exit Sub
        Dim m As New ContextMenu
        m.MenuItems.Add(gxOrders.SelectedItems(0).GetRow.Cells("PO").Value, AddressOf menu__Open_Order).Tag = gxOrders.SelectedItems(0).GetRow.Cells("AutoNum").Value
        m.MenuItems.Add("-")
        m.MenuItems.Add("Open Order", AddressOf menu__Open_Order).Tag = gxOrders.SelectedItems(0).GetRow.Cells("AutoNum").Value
        m.MenuItems.Add("-")
        ' Fulfilled orders get both actions disabled. Open orders get a working Complete item,
        ' while Cancel is added disabled.
        If gxOrders.SelectedItems(0).GetRow.Cells("Fulfilled").Value = "Yes" Then
            m.MenuItems.Add("Complete Order").Enabled = False
            m.MenuItems.Add("Cancel Order").Enabled = False
        Else
            m.MenuItems.Add("Complete Order", AddressOf menu__Complete_Order)
            m.MenuItems.Add("Cancel Order", AddressOf menu__Cancel_Order).Enabled = False
        End If
        m.Show(sender, e.Location)
    End Sub

    Private Sub menu__Open_Order(sender As MenuItem, e As EventArgs)
        Order__Open(sender.Tag)
    End Sub
    ''' <summary>
    ''' Disables gxOrders and sends request "4680" with the order's AutoNum.
    ''' </summary>
    Private Sub Order__Open(anum As Int64)
        gxOrders.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout("4680", "", "", anum, 0, 0, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting)
    End Sub
    Private Sub menu__Cancel_Order(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Works on the first selected row and does nothing when its AutoNum is 0. The default button
    ''' is Cancel, and only an explicit Yes sends request "4660" and disables the grid.
    ''' </summary>
    Private Sub menu__Complete_Order(sender As Object, e As EventArgs)
        Dim anum As Int64 = gxOrders.SelectedItems(0).GetRow.Cells("AutoNum").Value
        If anum = 0 Then Exit Sub
        If MessageBox.Show("Are you sure you want to complete this order?" & vbCrLf & vbCrLf & gxOrders.SelectedItems(0).GetRow.Cells("PO").Value, "Complete Order", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = Windows.Forms.DialogResult.Yes Then
            IDSS.WCF_Engine.Send_Data__Phaseout("4660", "", "", anum, 0, 0, inv.Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Accounting)
            gxOrders.Enabled = False
        End If
    End Sub

    Private Sub gxOrders_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxOrders.MouseDoubleClick
        If gxOrders.SelectedItems.Count = 0 Then Exit Sub
        Order__Open(gxOrders.SelectedItems(0).GetRow.Cells("AutoNum").Value)
    End Sub

    ''' <summary>
    ''' The tracking group becomes the importer's pass-through value. Nothing, or ID -1, gives "",
    ''' and ID 7 gives "7*". The saved first-line flag and column order restore the layout used last
    ''' time.
    ''' </summary>
    Private Sub Import_Start(Tracking_Group As IDSS.Inventory.Part_Group__Detail)
        Dim First_Group_AutoNum As String
        If IsNothing(Tracking_Group) Then
            First_Group_AutoNum = ""
        ElseIf Tracking_Group.ID = -1 Then
            First_Group_AutoNum = ""
        Else
            First_Group_AutoNum = Tracking_Group.ID & "*"
        End If
        Dim frm As New frm_Importer({"SKU", "Cost of Part", "Retail Price", "Supplier", "Notes"}, {First_Group_AutoNum}, IDSS.Settingsx.Inventory.Import__First_Line_Checked, IDSS.Settingsx.Inventory.Import__Column_Order_Data)
        AddHandler frm.Import_Start, AddressOf frm_Importer__Import_Start
        AddHandler frm.Order_Changed, AddressOf frm_Importer__Order_Changed
        frm.Visible = True
        frm.Show()
        frm.BringToFront()
        frm.Load_Data()
    End Sub

    ''' <summary>
    ''' Each column name is followed by the separator "&lt;a(3". The settings are saved at once, so
    ''' the layout persists even if no import runs.
    ''' </summary>
    Private Sub frm_Importer__Order_Changed(Column_List As List(Of String), IgnoreFirstLine As Boolean)
        Dim s As String = ""
        For Each x In Column_List
            s &= x & "<a(3"
        Next
        IDSS.Settingsx.Inventory.Import__First_Line_Checked = IgnoreFirstLine
        IDSS.Settingsx.Inventory.Import__Column_Order_Data = s
        IDSS.Settingsx.Mgr.Save()
    End Sub

    ''' <summary>
    ''' Maps each row's cells to fields by the column name at the same position. Stops at the
    ''' shorter of the row and Cols, and ignores unknown names. The SKU column fills both SKU and
    ''' Part_Title. A column named twice appends with a space, for example "AB" and "12" give "AB
    ''' 12". Import_Parts__Step is called once after all rows are queued.
    ''' </summary>
    Private Sub frm_Importer__Import_Start(xLst As List(Of String()), Cols() As String, secretPassThrough() As String)
        For Each l In xLst
            Dim item As New IDSS.Inventory.Inv_Item__Detail
            item.Group_ID = inv.Selected_Pricing_Group.AutoNum
            item.Tracking_Groups = secretPassThrough(0)
            For i = 0 To Cols.Length - 1
                If i > l.GetUpperBound(0) Then Exit For
                Select Case Cols(i)
                    Case "SKU"
                        item.SKU = (item.SKU & " " & l(i)).Trim
                        item.Part_Title = (item.Part_Title & " " & l(i)).Trim
                    Case "Cost of Part"
                        item.Cost_of_Good = IDSS.Currency.Cleand(l(i))
                    Case "Retail Price"
                        item.Retail_Price = IDSS.Currency.Cleand(l(i))
                    Case "Supplier"
                        item.Supplier = (item.Supplier & " " & l(i)).Trim
                    Case "Notes"
                        item.Notes = (item.Notes & " " & l(i)).Trim
                End Select
            Next
            Import_List.Enqueue(item)
        Next
        Import_Parts__Step()
    End Sub
    ''' <summary>
    ''' data(0) holds comma-separated text and data(1) holds the tracking groups. Each pass cuts one
    ''' line off data(0), so the loop relies on Cut shortening it. Fields are read in the fixed
    ''' order title, SKU, cost, retail price, supplier and notes, with double quotes removed. Rows
    ''' without a title are dropped.
    ''' </summary>
    Private Sub Import_Parts__Thread_C(data As String())
        Dim Comma_Delimate As String = ","

        Try
            Dim G As New List(Of IDSS.Inventory.Inv_Item__Detail)
            Dim i As IDSS.Inventory.Inv_Item__Detail
            While String.IsNullOrEmpty(data(0)) = False
                Dim r As String = Cut(data(0), vbCrLf)
                i = New IDSS.Inventory.Inv_Item__Detail
                i.Group_ID = inv.Selected_Pricing_Group.AutoNum
                i.Part_Title = Cut(r, Comma_Delimate).Replace(Chr(34), "").Trim
                i.SKU = Cut(r, Comma_Delimate).Replace(Chr(34), "").Trim
                i.Cost_of_Good = IDSS.Currency.Cleand(Cut(r, Comma_Delimate).Replace(Chr(34), "").Trim)
                i.Retail_Price = IDSS.Currency.Cleand(Cut(r, Comma_Delimate).Replace(Chr(34), "").Trim)
                i.Supplier = Cut(r, Comma_Delimate).Replace(Chr(34), "").Trim
                i.Notes = Cut(r, Comma_Delimate).Replace(Chr(34), "").Trim
                i.Tracking_Groups = data(1)
                If String.IsNullOrEmpty(i.Part_Title) = False Then
                    G.Add(i)
                End If
            End While
            ' The queue is replaced only after the whole text has parsed. An exception earlier
            ' jumps to the message box and leaves Import_List unchanged.
            Import_List.Clear()
            For Each igi In G
                Import_List.Enqueue(igi)
            Next
            ' Invoke runs Import_Parts__Step on the form's UI thread.
            Invoke(New MethodInvoker(AddressOf Import_Parts__Step))
        Catch ex As Exception
            MessageBox.Show("Error Importing: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same parsing as Import_Parts__Thread_C but split on tabs. Here a row is kept only when it
    ''' has both a title and a SKU.
    ''' </summary>
    Private Sub Import_Parts__Thread_T(data As String())
        Dim Tab_Delimate As String = Chr(9)
        Try
            Dim G As New List(Of IDSS.Inventory.Inv_Item__Detail)
            Dim i As IDSS.Inventory.Inv_Item__Detail
            While String.IsNullOrEmpty(data(0)) = False
                Dim r As String = Cut(data(0), vbCrLf)
                i = New IDSS.Inventory.Inv_Item__Detail
                i.Group_ID = inv.Selected_Pricing_Group.AutoNum
                i.Part_Title = Cut(r, Tab_Delimate).Replace(Chr(34), "").Trim
                i.SKU = Cut(r, Tab_Delimate).Replace(Chr(34), "").Trim
                i.Cost_of_Good = IDSS.Currency.Cleand(Cut(r, Tab_Delimate).Replace(Chr(34), "").Trim)
                i.Retail_Price = IDSS.Currency.Cleand(Cut(r, Tab_Delimate).Replace(Chr(34), "").Trim)
                i.Supplier = Cut(r, Tab_Delimate).Replace(Chr(34), "").Trim
                i.Notes = Cut(r, Tab_Delimate).Replace(Chr(34), "").Trim
                i.Tracking_Groups = data(1)
                If String.IsNullOrEmpty(i.Part_Title) = False AndAlso String.IsNullOrEmpty(i.SKU) = False Then
                    G.Add(i)
                End If
            End While
            Import_List.Clear()
            For Each igi In G
                Import_List.Enqueue(igi)
            Next
            Invoke(New MethodInvoker(AddressOf Import_Parts__Step))
        Catch ex As Exception
            MessageBox.Show("Error Importing: " & ex.Message)
        End Try
    End Sub
End Class
