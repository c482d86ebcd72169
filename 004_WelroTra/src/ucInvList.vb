Public Class ucInvList

    ''' <summary>
    ''' Raised after the part editor asks for a refresh, with the edited part and this control's
    ''' page ID.
    ''' </summary>
    Public Event Item_Updated(ByVal targetItem As PRIRELOR.Inventory.Inv_Item__Detail, My_Page_ID As Long)
    ''' <summary>
    ''' Raised once bulk transfer results have been applied to the local vehicles and the list has
    ''' been rebuilt.
    ''' </summary>
    Public Event Refresh_Needed(pageid As Long)
    ''' <summary>
    ''' Raised by the import button with the current tracking group, which is Nothing when Setup was
    ''' given none.
    ''' </summary>
    Friend Event Import_Request(Tracking_Group As PRIRELOR.Inventory.Part_Group__Detail)
    ''' <summary>
    ''' Trimmed, upper-cased filter text; an empty value means no filter. Active_Parts__Refresh
    ''' matches it against each part's title, SKU, supplier and notes.
    ''' </summary>
    Private Active_Parts__Filter As String = ""
    ''' <summary>
    ''' Shared light background style that gxActive_Parts_FormattingRow puts on the price, SKU,
    ''' alias, color, group, supplier and notes cells of each record row.
    ''' </summary>
    Private fStyle As New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.AliceBlue}

    ''' <summary>
    ''' Row of the first selected item, recorded each time a cell value changes.
    ''' </summary>
    Private Selected_Row As Janus.Windows.GridEX.GridEXRow
    ''' <summary>
    ''' Identifier sent with the add request, raised with Item_Updated and Refresh_Needed, and
    ''' passed to the bulk transfer form.
    ''' </summary>
    Public my_page_id As Long = PRIRELOR.Misc.Get_Special_ID

    ''' <summary>
    ''' Optional tracking group that limits which parts are listed. Nothing lists all parts, an ID
    ''' of -1 lists only parts with no groups, and any other ID lists only parts in that group.
    ''' </summary>
    Private Selected_Tracking_Part_Group As PRIRELOR.Inventory.Part_Group__Detail

    Private isLoaded As Boolean = False

    ''' <summary>
    ''' Inventory data set by Setup. Its lists, selections and focused vehicle drive both fill
    ''' methods and nearly every menu handler.
    ''' </summary>
    Private inv As PRIRELOR.Inventory.Inventory_Details

    ''' <summary>
    ''' Matters only while a vehicle is focused. True lists every part, and False drops the rows for
    ''' parts that the focused vehicle has no stock entry for. buttShowAllParts toggles it.
    ''' </summary>
    Private whenfocused__Display_All_Parts As Boolean = True

    Private Sub ucInvList_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Not isLoaded Then
            Load_Settings()
        End If

    End Sub

    Private Sub Load_Settings()
        isLoaded = True

        AddHandler txtFilter.TextBox.TextChanged, AddressOf txtFilter__TextChanged

        gxActive_Parts.RootTable = New Janus.Windows.GridEX.GridEXTable


        txtFilter.Enabled = False

    End Sub

    ''' <summary>
    ''' Must run before anything that reads inv, because the fill methods and most menu handlers go
    ''' through it. The tracking group can be Nothing, which turns the group filter off.
    ''' </summary>
    Public Sub Setup(ByRef Selected_Part_Groupx As PRIRELOR.Inventory.Part_Group__Detail, ByRef invx As PRIRELOR.Inventory.Inventory_Details)
        inv = invx

        Selected_Tracking_Part_Group = Selected_Part_Groupx
    End Sub

    Private Sub buttAddItem_Click(sender As Object, e As EventArgs) Handles buttAddItem.Click


        ' The dialog gets the supplier, part type and group lists plus the current tracking group.
        ' Nothing is sent unless the dialog returns OK.
        Dim add_Item As New frm_Inv_Part(inv.Supplier_Title_List, inv.Part_Type_List, inv.Part_Groups, Selected_Tracking_Part_Group)

        If add_Item.ShowDialog = DialogResult.OK Then

            Dim nItem As New PRIRELOR.Inventory.Inv_Item__Detail

            nItem.Part_Title = add_Item.txtTitle.Text.Trim
            nItem.SKU = add_Item.txtSKU.Text.Trim
            nItem.Supplier = add_Item.cmbMFG.Text.Trim
            nItem.Notes = add_Item.txtNotes.Text.Trim
            nItem.Cost_of_Good = PRIRELOR.Currency.Cleand(add_Item.txtCoG.Text.Trim)

            nItem.Retail_Price = PRIRELOR.Currency.Cleand(add_Item.txtRetail.Text.Trim)
            ' The new part is placed in the currently selected pricing group, not in the tracking
            ' group that was passed to the dialog.
            nItem.Group_ID = inv.Selected_Pricing_Group.AutoNum
            nItem.Invoice_Alias = add_Item.txtInvoiceAlias.Text.Trim
            nItem.Part_Type = add_Item.cmbPartType.Text.Trim
            nItem.Tracking_Groups = add_Item.Part_Group_Data
            nItem.Invoice_Description = add_Item.txtInvoiceDescription.Text.Trim
            ' The compiled item and the dialog's Set_Stock value travel together in one request,
            ' along with this control's page ID. The grid is not changed here, so the new row
            ' appears only after a later fill.
            PRIRELOR.WCF_Engine.Send_Data__Phaseout(4020, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID, {nItem.Compile, CStr(add_Item.Set_Stock)}, {1, Me.my_page_id}, Nothing)
            ' The add button stays disabled after sending, so a second click cannot send the same
            ' part again.
            Me.buttAddItem.Enabled = False
        End If

    End Sub

    Public Sub Edit_This_Part(Part_ID As Long)
        ' Wraps the ID in a new MenuItem so that the menu handler, which reads only sender.Tag,
        ' can also serve calls from outside the grid.
        menu__Edit_Part(New MenuItem With {.Tag = Part_ID}, Nothing)

    End Sub

    Private Sub txtFilter__TextChanged(sender As Object, e As EventArgs)
        ' Example: typing " brake " gives "BRAKE", which Active_Parts__Refresh compares against
        ' upper-cased part fields, so matching ignores case.
        Active_Parts__Filter = txtFilter.TextBox.Text.Trim.ToUpper
        If String.IsNullOrEmpty(Active_Parts__Filter) Then
            txtFilter.TextBox.BackColor = Color.White
        Else
            txtFilter.TextBox.BackColor = Color.Yellow
        End If
        ' Each keystroke rebuilds every row from inv instead of hiding rows, so the vehicle stock
        ' and focus rules are applied again too.
        Active_Parts__Refresh()

    End Sub

    Friend Sub set_Vehicle_Focus(selected_Vehiclex As PRIRELOR.Vehicles.Vehicle_Details)
        ' The focused vehicle is stored on inv, so Active_Parts__Refresh, the right-click menu and
        ' the stock handlers all read it from there. This method changes only column visibility
        ' and the toggle button; the next Active_Parts__Refresh fills the Focused and Part
        ' Location values.
        inv.Focused_Vehicle = selected_Vehiclex

        If Not IsNothing(selected_Vehiclex) Then
            Me.gxActive_Parts.RootTable.Columns("Focused").Caption = inv.Focused_Vehicle.Title
            gxActive_Parts.RootTable.Columns("Focused").Visible = True
            gxActive_Parts.RootTable.Columns("Part Location").Visible = True
            Me.buttShowAllParts.Enabled = True
        Else
            gxActive_Parts.RootTable.Columns("Focused").Visible = False
            gxActive_Parts.RootTable.Columns("Part Location").Visible = False
            Me.buttShowAllParts.Enabled = False
        End If
    End Sub

    Friend Sub Updated_Part__Title(Part_ID As Long, title As String)
        ' Rows are matched on the hidden AutoNum cell, and only the first match changes. The Part
        ' cell is also what the stock matching in Active_Parts__Refresh and Add_Vehicle_To_GX
        ' compares against.
        For Each item As Janus.Windows.GridEX.GridEXRow In gxActive_Parts.GetRows
            If item.Cells("AutoNum").Value = Part_ID Then
                item.BeginEdit()
                item.Cells("Part").Value = title
                item.EndEdit()
                gxActive_Parts.Refresh()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' s(0) names the grid column and s(1) holds the new value. Retail and Cost of Part are shown
    ''' as currency text, so their values are formatted with "c" the way the fill methods do it. A
    ''' Tracking_Groups change can alter which rows belong in the list, so the whole list is rebuilt
    ''' instead.
    ''' </summary>
    Friend Sub Updated_Part(ByVal Part_ID As Long, s As String())

        For Each item As Janus.Windows.GridEX.GridEXRow In gxActive_Parts.GetRows
            If item.Cells("AutoNum").Value = Part_ID Then
                item.BeginEdit()
                If s(0) = "Retail" Or s(0) = "Cost of Part" Then
                    item.Cells(s(0)).Value = CMd(s(1)).ToString("c")
                ElseIf s(0) = "Tracking_Groups" Then


                    Active_Parts__Refresh()

                Else

                    item.Cells(s(0)).Value = s(1)
                End If


                item.EndEdit()
                gxActive_Parts.Refresh()
                Exit Sub
            End If
        Next
        ' Reached only when no row carries this part ID, such as a part that is filtered out or
        ' not listed yet. Rebuilding from inv picks up the change in that case.
        Active_Parts__Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: the columns are cleared and recreated in a fixed order, then
    ''' a row is added for each part that passes the tracking group test. The text filter and the
    ''' vehicle stock cells are not applied here; Active_Parts__Refresh does that.
    ''' </summary>
    Friend Sub Decompile_Arrived()
        If Not isLoaded Then
            Load_Settings()
        End If


        Dim Active_Part As New PRIRELOR.Inventory.Inv_Item__Detail

        gxActive_Parts.ClearItems()
        ' Clearing the columns also removes any per-vehicle stock columns, so Add_Vehicle_To_GX
        ' has to run again for each vehicle after this call.
        gxActive_Parts.RootTable.Columns.Clear()
        ' The column order fixes the cell indexes that gxActive_Parts_FormattingRow uses: Focused
        ' 0, Part Location 1, AutoNum 2, Part 3, Retail 4, Cost of Part 5, SKU 6, Invoice_Alias 7,
        ' Part_Color 8. Adding or moving a column ahead of Part_Color shifts those indexes.
        Dim gxcol As New Janus.Windows.GridEX.GridEXColumn("Focused")
        ' Three-section format for positive, negative and zero values: 2.5 shows as 2.50, -1 shows
        ' as -1.00, and 0 shows blank.
        gxcol.FormatString = "0.00;-0.00; "
        gxcol.Visible = False
        gxActive_Parts.RootTable.Columns.Add(gxcol)
        gxActive_Parts.RootTable.Columns.Add("Part Location").Visible = False
        gxcol = New Janus.Windows.GridEX.GridEXColumn("AutoNum")
        gxcol.Visible = False
        gxActive_Parts.RootTable.Columns.Add(gxcol)
        gxcol = New Janus.Windows.GridEX.GridEXColumn("Part")
        gxActive_Parts.RootTable.Columns.Add(gxcol)
        gxcol = New Janus.Windows.GridEX.GridEXColumn("Retail")
        gxActive_Parts.RootTable.Columns.Add(gxcol)
        gxcol = New Janus.Windows.GridEX.GridEXColumn("Cost of Part")
        gxActive_Parts.RootTable.Columns.Add(gxcol)
        gxcol = New Janus.Windows.GridEX.GridEXColumn("SKU")
        gxActive_Parts.RootTable.Columns.Add(gxcol)
        gxActive_Parts.RootTable.Columns.Add("Invoice_Alias").Caption = "Alias"

        gxActive_Parts.RootTable.Columns.Add("Part_Color").Visible = False
        gxActive_Parts.RootTable.Columns.Add("Part_Type").Caption = "Part Type"

        ' GroupIDs holds the raw group ID string that the right-click menu uses to tick a part's
        ' current groups; Groups holds the readable titles.
        gxActive_Parts.RootTable.Columns.Add("GroupIDs").Visible = False

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Supplier")
        gxActive_Parts.RootTable.Columns.Add(gxcol)

        gxActive_Parts.RootTable.Columns.Add("Groups").Caption = "Group(s)"

        gxcol = New Janus.Windows.GridEX.GridEXColumn("Notes")
        gxActive_Parts.RootTable.Columns.Add(gxcol)
        gxcol = New Janus.Windows.GridEX.GridEXColumn("Invoice Description")
        gxActive_Parts.RootTable.Columns.Add(gxcol)

        ' Uses the same group test as Active_Parts__Refresh, so both fills list the same parts for
        ' a given tracking group.
        Dim use_Tracking As Boolean
        If IsNothing(Selected_Tracking_Part_Group) Then
            use_Tracking = False
        Else
            use_Tracking = True
        End If

        For Each Active_Part In inv.Active_Parts
            If use_Tracking Then
                ' A group ID of -1 shows only parts with no groups at all. Any other group shows
                ' parts whose Tracking_Groups, with a "*" put in front, contain "*ID*".
                If Selected_Tracking_Part_Group.ID = -1 Then
                    If Active_Part.Tracking_Groups.Length > 0 Then
                        Continue For
                    End If

                Else
                    If Not ("*" & Active_Part.Tracking_Groups).Contains("*" & Selected_Tracking_Part_Group.ID & "*") Then
                        Continue For
                    End If
                End If
            End If
            Dim row As Janus.Windows.GridEX.GridEXRow = gxActive_Parts.AddItem
            row.BeginEdit()

            row.Cells("AutoNum").Value = Active_Part.AutoNum

            row.Cells("Cost of Part").Value = Active_Part.Cost_of_Good.ToString("c")
            row.Cells("Part").Value = Active_Part.Part_Title
            row.Cells("Retail").Value = Active_Part.Retail_Price.ToString("c")

            row.Cells("SKU").Value = Active_Part.SKU
            row.Cells("Supplier").Value = Active_Part.Supplier
            row.Cells("Notes").Value = Active_Part.Notes

            row.Cells("Invoice_Alias").Value = Active_Part.Invoice_Alias
            ' The color goes into the hidden Part_Color cell, which gxActive_Parts_FormattingRow
            ' reads to paint the Part cell.
            row.Cells("Part_Color").Value = Active_Part.get_Color
            row.Cells("Part_Type").Value = Active_Part.Part_Type
            row.Cells("Groups").Value = Active_Part.Tracking_Group_Titles
            row.Cells("GroupIDs").Value = Active_Part.Tracking_Groups

            row.Cells("Invoice Description").Value = Active_Part.Invoice_Description

            row.EndEdit()
        Next

        gxActive_Parts.AutoSizeColumns()
    End Sub
   
    ''' <summary>
    ''' Runs for each row as it is drawn. Only record rows with more than five cells are styled,
    ''' which skips other row types and rows drawn before the columns exist.
    ''' </summary>
    Private Sub gxActive_Parts_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxActive_Parts.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            If e.Row.Cells.Count > 5 Then
                Dim cell As Janus.Windows.GridEX.GridEXCell = e.Row.Cells(3)

                ' The Part cell (index 3) gets the part's own color from the Part_Color cell
                ' (index 8) as its background, with white text. A new style is made for each row
                ' because each part's color differs, while fStyle is shared.
                Dim fmInstance As New Janus.Windows.GridEX.GridEXFormatStyle With {
                .BackColor = e.Row.Cells(8).Value,
                .ForeColor = Color.White
            }


                cell.FormatStyle = fmInstance


                ' Cells 4 to 8 are Retail, Cost of Part, SKU, Invoice_Alias and Part_Color.
                ' Vehicle columns inserted at index 10 leave these indexes unchanged.
                e.Row.Cells(4).FormatStyle = fStyle
                e.Row.Cells(5).FormatStyle = fStyle
                e.Row.Cells(6).FormatStyle = fStyle
                e.Row.Cells(7).FormatStyle = fStyle
                e.Row.Cells(8).FormatStyle = fStyle

                ' These three are addressed by name because vehicle column inserts move their
                ' indexes.
                e.Row.Cells("Groups").FormatStyle = fStyle
                e.Row.Cells("Supplier").FormatStyle = fStyle
                e.Row.Cells("Notes").FormatStyle = fStyle

            End If
        End If
    End Sub

    ''' <summary>
    ''' Full rebuild used by filtering, focus changes and incoming updates. For each part in
    ''' inv.Active_Parts it applies the tracking group test, then the text filter, then fills the
    ''' fixed cells and the per-vehicle stock cells. Last, it may drop the row when a focused
    ''' vehicle has no entry for the part.
    ''' </summary>
    Friend Sub Active_Parts__Refresh()
        Dim focusing As Boolean = False
        If Not IsNothing(inv.Focused_Vehicle) Then
            focusing = True
        End If


        ' Only the rows are cleared. The columns, including the vehicle columns, are kept, because
        ' each vehicle's stock is written into a column named after its title.
        gxActive_Parts.ClearItems()

        Dim use_Tracking As Boolean
        If IsNothing(Selected_Tracking_Part_Group) Then
            use_Tracking = False
        Else
            use_Tracking = True
        End If

        For Each Active_Part In inv.Active_Parts
            If use_Tracking Then
                If Selected_Tracking_Part_Group.ID = -1 Then
                    If Active_Part.Tracking_Groups.Length > 0 Then
                        Continue For
                    End If

                Else
                    If Not ("*" & Active_Part.Tracking_Groups).Contains("*" & Selected_Tracking_Part_Group.ID & "*") Then
                        Continue For
                    End If
                End If
            End If
            ' An empty filter keeps every part. Otherwise a part stays if its title, SKU, supplier
            ' or notes contains the filter. Example: the filter "ACME" keeps a part whose supplier
            ' is "Acme Corp" even when its title does not match.
            If String.IsNullOrEmpty(Active_Parts__Filter) OrElse
                Active_Part.Part_Title.ToUpper.Contains(Active_Parts__Filter) OrElse
                Active_Part.SKU.ToUpper.Contains(Active_Parts__Filter) OrElse
                Active_Part.Supplier.ToUpper.Contains(Active_Parts__Filter) OrElse
                Active_Part.Notes.ToUpper.Contains(Active_Parts__Filter) Then


                Dim row As Janus.Windows.GridEX.GridEXRow = gxActive_Parts.AddItem
                row.BeginEdit()

                row.Cells("AutoNum").Value = Active_Part.AutoNum

                row.Cells("Cost of Part").Value = Active_Part.Cost_of_Good.ToString("c")
                row.Cells("Part").Value = Active_Part.Part_Title
                row.Cells("Retail").Value = Active_Part.Retail_Price.ToString("c")

                row.Cells("SKU").Value = Active_Part.SKU
                row.Cells("Supplier").Value = Active_Part.Supplier
                row.Cells("Notes").Value = Active_Part.Notes

                row.Cells("Invoice_Alias").Value = Active_Part.Invoice_Alias
                row.Cells("Part_Color").Value = Active_Part.get_Color
                row.Cells("Part_Type").Value = Active_Part.Part_Type

                row.Cells("Groups").Value = Active_Part.Tracking_Group_Titles
                row.Cells("GroupIDs").Value = Active_Part.Tracking_Groups

                row.Cells("Invoice Description").Value = Active_Part.Invoice_Description

                ' found becomes True only when the focused vehicle has a stock entry for this
                ' part, and it decides whether the row is removed below.
                Dim found As Boolean = False
                ' Stock entries are matched to the part by title, not by AutoNum. Each vehicle's
                ' first matching entry is written to the column named after that vehicle.
                For Each v As PRIRELOR.Vehicles.Vehicle_Details In inv.Selected_Vehicles
                    For Each s As PRIRELOR.Inventory.Stock_Item In v.Item_Stock
                        If s.Part_Title = Active_Part.Part_Title Then
                            row.Cells(v.Title).Value = s.Stock_Count
                            If focusing Then
                                If v.AutoNum = inv.Focused_Vehicle.AutoNum Then
                                    found = True
                                    row.Cells("Focused").Value = s.Stock_Count
                                    row.Cells("Part Location").Value = s.Part_Location
                                    ' This Exit For and the one below leave only the inner loop,
                                    ' so the scan moves on to the next vehicle in both cases.
                                    Exit For
                                End If
                            End If
                            Exit For
                        End If
                    Next
                Next

                row.EndEdit()

                ' The row is deleted after EndEdit instead of being skipped before AddItem,
                ' because found is known only after the stock loop has run. Example: with the
                ' show-all toggle off, a part the focused vehicle lacks is added and then deleted.
                If focusing Then
                    If Not whenfocused__Display_All_Parts Then
                        If Not found Then
                            row.Delete()
                        End If
                    End If
                End If
            End If
        Next

        gxActive_Parts.AutoSizeColumns()
    End Sub

    Private Sub gxActive_Parts_CellValueChanged(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxActive_Parts.CellValueChanged

        Selected_Row = gxActive_Parts.SelectedItems(0).GetRow

    End Sub

    ''' <summary>
    ''' Builds a new context menu on each right-click from the current selection and inv.
    ''' Single-part entries are tagged with the first selected part's AutoNum, stock entries with a
    ''' vehicle AutoNum, and group entries with a group ID, and each handler reads its input from
    ''' that Tag.
    ''' </summary>
    Private Sub gxActive_Parts_MouseUp(sender As Object, e As MouseEventArgs) Handles gxActive_Parts.MouseUp
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If


        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim multiple_Parts As Boolean = False
            If gxActive_Parts.SelectedItems.Count > 1 Then
                multiple_Parts = True
            End If

            ' Only the first selected row's ID goes into the tags. Handlers that act on every
            ' selected row read gxActive_Parts.SelectedItems again instead.
            Dim Part_ID As Long = gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value

            Dim RNC As New ContextMenu

            ' The first entry is captioned with the part's own title and opens the editor.
            RNC.MenuItems.Add(gxActive_Parts.SelectedItems(0).GetRow.Cells("Part").Value, AddressOf menu__Edit_Part).Tag = Part_ID

            RNC.MenuItems.Add("-")

            ' The captions must match what the handlers expect: Active_Parts__Change uses its
            ' caption as the column name, and Active_Parts__Change_Part maps "Title" to the Part
            ' column.
            RNC.MenuItems.Add("Title", AddressOf Active_Parts__Change_Part).Tag = Part_ID
            RNC.MenuItems.Add("Retail", AddressOf Active_Parts__Change).Tag = Part_ID
            RNC.MenuItems.Add("Cost of Part", AddressOf Active_Parts__Change).Tag = Part_ID
            RNC.MenuItems.Add("SKU", AddressOf Active_Parts__Change).Tag = Part_ID
            RNC.MenuItems.Add("Invoice Alias", AddressOf Active_Parts__Change__Alias).Tag = Part_ID
            RNC.MenuItems.Add("Part Color(s)", AddressOf Active_Parts__Change_Color).Tag = Part_ID

            ' With several parts selected, the group menus list every group without ticks, because
            ' the parts may differ. Clicking a group adds it to, or removes it from, each selected
            ' part.
            If gxActive_Parts.SelectedItems.Count > 1 Then
                Dim assign_Item_Group_Items As New MenuItem("Assign to Group")
                Dim Remove_Item_Group_Items As New MenuItem("Remove from Group")
                For Each group In inv.Part_Groups
                    assign_Item_Group_Items.MenuItems.Add(group.Title, AddressOf menu__Add_Group).Tag = group.ID
                    Remove_Item_Group_Items.MenuItems.Add(group.Title, AddressOf menu__Remove_Group).Tag = group.ID

                Next
                RNC.MenuItems.Add(assign_Item_Group_Items)
                RNC.MenuItems.Add(Remove_Item_Group_Items)
            Else
                Dim Part_Groups As New MenuItem("Part Group")
                Dim ItemData As String = gxActive_Parts.SelectedItems(0).GetRow.Cells("GroupIDs").Value
                For Each group In inv.Part_Groups
                    ' The group string is tested with the same "*" wrapping as the fill methods,
                    ' so group 7 is ticked for "3*7*" but not for "17*". Ticked groups are wired
                    ' to remove and unticked ones to add.
                    If ("*" & ItemData).Contains("*" & group.ID & "*") Then
                        With Part_Groups.MenuItems.Add(group.Title, AddressOf menu__Remove_Group)
                            .Checked = True
                            .Tag = group.ID
                        End With
                    Else
                        Part_Groups.MenuItems.Add(group.Title, AddressOf menu__Add_Group).Tag = group.ID
                    End If
                Next
                RNC.MenuItems.Add(Part_Groups)
            End If


            Dim gMenuItem As MenuItem
            If multiple_Parts Then
                gMenuItem = New MenuItem("Suppliers")
            Else
                gMenuItem = New MenuItem("Supplier")
            End If

            Dim gMenuItem2 As MenuItem
            If multiple_Parts Then
                gMenuItem2 = New MenuItem("Part Types")
            Else
                gMenuItem2 = New MenuItem("Part Type")
            End If

            ' The Custom entries prompt for free text, while each listed entry uses its own
            ' caption as the new value. Empty list entries are skipped.
            gMenuItem.MenuItems.Add("Custom", AddressOf Active_Parts__Change_MFG_Custom).Tag = Part_ID

            gMenuItem.MenuItems.Add("-")
            For Each mfg_Title In inv.Supplier_Title_List
                If Not String.IsNullOrEmpty(mfg_Title) Then
                    gMenuItem.MenuItems.Add(mfg_Title, AddressOf Active_Parts__Change_MFG).Tag = Part_ID
                End If
            Next
            RNC.MenuItems.Add(gMenuItem)

            gMenuItem2.MenuItems.Add("Custom", AddressOf Active_Parts__Change_Part_Type_Custom).Tag = Part_ID

            gMenuItem2.MenuItems.Add("-")
            For Each part_Type In inv.Part_Type_List
                If Not String.IsNullOrEmpty(part_Type) Then
                    gMenuItem2.MenuItems.Add(part_Type, AddressOf Active_Parts__Change_Part_Type).Tag = Part_ID
                End If
            Next

            RNC.MenuItems.Add(gMenuItem2)

            RNC.MenuItems.Add("-")

            'Delete Parts 
            If multiple_Parts Then
                ' The delete entries carry no Tag because the handler reads the whole selection.
                RNC.MenuItems.Add("Delete Parts", AddressOf Active_parts__Delete)
            Else
                RNC.MenuItems.Add("Delete Part", AddressOf Active_parts__Delete)
            End If

            RNC.MenuItems.Add("-")


            ' Without a focused vehicle, each stock action gets a submenu with one entry per
            ' selected vehicle, tagged with that vehicle's AutoNum. With a focused vehicle, the
            ' actions apply to it directly, and a Transfer Stock submenu lists the other vehicles.
            If IsNothing(inv.Focused_Vehicle) Then
                RNC.MenuItems.Add("Edit Part", AddressOf menu__Edit_Part).Tag = Part_ID

                Dim gMenuItem_stock As New MenuItem("Set Stock")
                Dim gMenuItem_stock_add As New MenuItem("Add to Stock")
                Dim gMenuItem_stock_subtract As New MenuItem("Subtract from Stock")


                Dim gmenu_flagasUsed As MenuItem
                gmenu_flagasUsed = New MenuItem("Flag Part as Used")

                For Each v In inv.Selected_Vehicles
                    gMenuItem_stock.MenuItems.Add(v.Title, AddressOf Active_Parts__Stockv2).Tag = v.AutoNum
                    gMenuItem_stock_add.MenuItems.Add(v.Title, AddressOf Active_Parts__Stock_Add).Tag = v.AutoNum
                    gMenuItem_stock_subtract.MenuItems.Add(v.Title, AddressOf Active_Parts__Stock_Subtract).Tag = v.AutoNum

                    gmenu_flagasUsed.MenuItems.Add(v.Title, AddressOf Active_Parts__Flag_Used).Tag = v.AutoNum
                Next
                RNC.MenuItems.Add(gMenuItem_stock)
                RNC.MenuItems.Add(gMenuItem_stock_add)
                RNC.MenuItems.Add(gMenuItem_stock_subtract)
                RNC.MenuItems.Add("-")

                If multiple_Parts Then
                    ' Flagging as used handles one part only, so with several parts selected the
                    ' entry is shown disabled.
                    RNC.MenuItems.Add("Flag Part as Used").Enabled = False
                Else
                    RNC.MenuItems.Add(gmenu_flagasUsed)
                End If
            Else
                ' A disabled caption naming the focused vehicle heads the stock entries below it.
                RNC.MenuItems.Add(inv.Focused_Vehicle.Title & " Stock").Enabled = False
                RNC.MenuItems.Add("-")
                RNC.MenuItems.Add("Edit Part", AddressOf menu__Edit_Part).Tag = Part_ID
                RNC.MenuItems.Add("Part Location", AddressOf Active_Parts__Part_Location).Tag = inv.Focused_Vehicle.Title

                RNC.MenuItems.Add("Set Stock" & IIf(multiple_Parts, " On Parts", " On Part"), AddressOf Active_Parts__Stockv2).Tag = inv.Focused_Vehicle.AutoNum
                RNC.MenuItems.Add("Add to Stock", AddressOf Active_Parts__Stock_Add).Tag = inv.Focused_Vehicle.AutoNum
                RNC.MenuItems.Add("Subtract from Stock", AddressOf Active_Parts__Stock_Subtract).Tag = inv.Focused_Vehicle.AutoNum

                Dim gMenuItem_Transfer_Item As New MenuItem("Transfer Stock")

                For Each v In inv.Selected_Vehicles
                    ' The focused vehicle is left out because it is the source of the transfer.
                    If v.AutoNum = inv.Focused_Vehicle.AutoNum Then
                        Continue For
                    End If
                    gMenuItem_Transfer_Item.MenuItems.Add(v.Title, AddressOf Active_parts__Transfer).Tag = v.AutoNum
                Next
                RNC.MenuItems.Add(gMenuItem_Transfer_Item)

                RNC.MenuItems.Add("-")
                If multiple_Parts Then
                    RNC.MenuItems.Add("Flag Part as Used").Enabled = False
                Else
                    RNC.MenuItems.Add("Flag Part as Used", AddressOf Active_Parts__Flag_Used).Tag = inv.Focused_Vehicle.AutoNum
                End If
            End If
            RNC.Show(sender, e.Location)

        End If
    End Sub

    ''' <summary>
    ''' Opens a modeless editor window for the tagged part and gives it the lists it needs for its
    ''' fields. A part ID that is not in inv.Active_Parts opens nothing. When the editor raises
    ''' Refresh_Requested, the list is rebuilt and Item_Updated is raised with this control's page
    ''' ID.
    ''' </summary>
    Private Sub menu__Edit_Part(sender As Object, e As EventArgs)
        Dim Part_ID As Long = sender.Tag
        Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)

        If Not IsNothing(item) Then
            Dim ed As New frm_Inv_Part__Edit(inv.Supplier_Title_List, inv.Part_Type_List, item, inv.Selected_Vehicles, inv.Selected_Pricing_Group.AutoNum, inv.Selected_MA, inv.Part_Groups)
            AddHandler ed.Refresh_Requested, AddressOf frm_inv_Part__Edit__Refresh_Requested
            ed.Visible = True
            ed.BringToFront()
            ed.Show()
        End If
    End Sub

    Private Sub frm_inv_Part__Edit__Refresh_Requested(target_Item As PRIRELOR.Inventory.Inv_Item__Detail)
        Active_Parts__Refresh()
        RaiseEvent Item_Updated(target_Item, Me.my_page_id)
    End Sub

    ''' <summary>
    ''' A group ID of 0 does nothing. For each selected part that belongs to the group, the local
    ''' part's string is changed first and then the new string and titles are sent, so the local
    ''' part and the request agree.
    ''' </summary>
    Private Sub menu__Remove_Group(sender As MenuItem, e As EventArgs)
        Dim Tracking_Group_ID As Integer = sender.Tag
        If Tracking_Group_ID = 0 Then

        Else
            Dim Tracking_Group As PRIRELOR.Inventory.Part_Group__Detail = get_Part_Group(Tracking_Group_ID)
            If Not IsNothing(Tracking_Group) Then
                For Each v In gxActive_Parts.SelectedItems

                    Dim Part_ID As Long = v.GetRow.Cells("AutoNum").Value

                    Dim Part As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)

                    If Not IsNothing(Part) Then

                        ' Parts that are not in the group are skipped, so removing a group from a
                        ' mixed selection sends requests only for the parts that had it.
                        If ("*" & Part.Tracking_Groups).Contains("*" & Tracking_Group.ID & "*") Then


                            ' Removes "ID*" and changes the local part before the request is sent.
                            ' For example, "3*7*" minus group 7 becomes "3*", and "17*" stays.
                            Part.Tracking_Groups = ("*" & Part.Tracking_Groups).Replace("*" & Tracking_Group.ID.ToString & "*", "*").Substring(1)
                            ' Rebuilds Tracking_Group_Titles from inv.Part_Groups, so the titles
                            ' sent next match the new ID string.
                            Part.update_Tracking_Groups(inv.Part_Groups)

                            PRIRELOR.WCF_Engine.SendData(4300, PRIRELOR.WCF_Engine.Sections.Accounting, 0, inv.parent_page_ID,
                                      {"Tracking_Groups", Part.Tracking_Groups, Part.Tracking_Group_Titles}, {Part.AutoNum}, Nothing)
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors menu__Remove_Group: a group ID of 0 does nothing, and each selected part that is not
    ''' already in the group gets it appended.
    ''' </summary>
    Private Sub menu__Add_Group(sender As MenuItem, e As EventArgs)
        Dim Tracking_Group_ID As Integer = sender.Tag

        If Tracking_Group_ID = 0 Then

        Else
            Dim Tracking_Group As PRIRELOR.Inventory.Part_Group__Detail = get_Part_Group(Tracking_Group_ID)
            If Not IsNothing(Tracking_Group) Then

                For Each v In gxActive_Parts.SelectedItems

                    Dim Part_ID As Long = v.GetRow.Cells("AutoNum").Value


                    Dim Part As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
                    If Not IsNothing(Part) Then
                        If Not ("*" & Part.Tracking_Groups).Contains("*" & Tracking_Group.ID & "*") Then

                            ' IDs are kept as "ID*" entries. Example: "3*" plus group 7 gives
                            ' "3*7*", and an empty string plus group 7 gives "7*".
                            Part.Tracking_Groups &= Tracking_Group.ID & "*"
                            Part.update_Tracking_Groups(inv.Part_Groups)

                            PRIRELOR.WCF_Engine.SendData(4300, PRIRELOR.WCF_Engine.Sections.Accounting, 0, inv.parent_page_ID,
                                      {"Tracking_Groups", Part.Tracking_Groups, Part.Tracking_Group_Titles}, {Part.AutoNum}, Nothing)
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Linear search through inv.Part_Groups. The first match wins, and Nothing comes back when no
    ''' group has the ID.
    ''' </summary>
    Private Function get_Part_Group(id As Integer) As PRIRELOR.Inventory.Part_Group__Detail
        For Each g In inv.Part_Groups
            If g.ID = id Then
                Return g
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Looks up a part by AutoNum in inv.Active_Parts and returns Nothing when it is not found. The
    ''' handlers use it to skip grid rows whose part is no longer in inv.
    ''' </summary>
    Private Function get_Inv_Item(v As Long) As PRIRELOR.Inventory.Inv_Item__Detail
        For Each s In inv.Active_Parts
            If s.AutoNum = v Then
                Return s
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Finds a selected vehicle by exact title and returns the first match, or Nothing.
    ''' </summary>
    Private Function get_Vehicle(ownerName As String) As PRIRELOR.Vehicles.Vehicle_Details
        For Each s In inv.Selected_Vehicles
            If s.Title = ownerName Then
                Return s
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Finds a selected vehicle by AutoNum. The stock, transfer and flag handlers pass the menu Tag
    ''' here, and most of them stop when Nothing comes back.
    ''' </summary>
    Private Function get_Vehicle(vID As Long) As PRIRELOR.Vehicles.Vehicle_Details
        For Each s In inv.Selected_Vehicles
            If s.AutoNum = vID Then
                Return s
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' With several parts selected, the prompt starts empty; with one part, it starts from that
    ''' part's current type.
    ''' </summary>
    Private Sub Active_Parts__Change_Part_Type_Custom(sender As MenuItem, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim ntitle As String
        Dim item As PRIRELOR.Inventory.Inv_Item__Detail

        If gxActive_Parts.SelectedItems.Count > 1 Then
            ntitle = InputBox("Enter new Part Type for " & gxActive_Parts.SelectedItems.Count & " Parts?", "Change Part Type")
        Else
            item = get_Inv_Item(sLong(gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value))
            If IsNothing(item) Then
                Exit Sub
            End If
            ntitle = InputBox("Enter Part Type", "Change Part Type", item.Part_Type)
        End If
        If String.IsNullOrEmpty(ntitle) Then
            Exit Sub
        End If

        ' Selected IDs are copied into a list first, so the send loop depends only on that list.
        ' The entered text is sent as typed; Cancel or an empty entry sends nothing.
        Dim allParts As New List(Of Long)
        For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxActive_Parts.SelectedItems
            allParts.Add(sLong(i.GetRow.Cells("AutoNum").Value))
        Next

        For Each i In allParts
            item = get_Inv_Item(i)
            If Not IsNothing(item) Then
                PRIRELOR.WCF_Engine.Send_Data__Phaseout(4324, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
               {ntitle}, {i}, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same flow as Active_Parts__Change_Part_Type_Custom, but for the supplier: prompt, stop on an
    ''' empty answer, copy the selected IDs, then send one request for each part still found in inv.
    ''' </summary>
    Private Sub Active_Parts__Change_MFG_Custom(sender As MenuItem, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim ntitle As String
        Dim item As PRIRELOR.Inventory.Inv_Item__Detail

        If gxActive_Parts.SelectedItems.Count > 1 Then
            ntitle = InputBox("Enter new Supplier for " & gxActive_Parts.SelectedItems.Count & " Parts?", "Change Supplier")
        Else
            item = get_Inv_Item(sLong(gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value))
            If IsNothing(item) Then
                Exit Sub
            End If
            ntitle = InputBox("Enter new Supplier", "Change Supplier", item.Supplier)
        End If
        If String.IsNullOrEmpty(ntitle) Then
            Exit Sub
        End If

        Dim allParts As New List(Of Long)
        For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxActive_Parts.SelectedItems
            allParts.Add(sLong(i.GetRow.Cells("AutoNum").Value))
        Next

        For Each i In allParts
            item = get_Inv_Item(i)
            If Not IsNothing(item) Then
                PRIRELOR.WCF_Engine.Send_Data__Phaseout(4320, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
               {ntitle}, {i}, Nothing)
            End If
        Next
    End Sub


    ''' <summary>
    ''' The clicked menu caption is the new supplier. The Tag holds one part ID, but every selected
    ''' part is changed.
    ''' </summary>
    Private Sub Active_Parts__Change_MFG(sender As MenuItem, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim ntitle As String = sender.Text

        Dim allParts As New List(Of Long)
        For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxActive_Parts.SelectedItems
            allParts.Add(sLong(i.GetRow.Cells("AutoNum").Value))
        Next

        For Each i In allParts
            If Not IsNothing(get_Inv_Item(i)) Then
                PRIRELOR.WCF_Engine.Send_Data__Phaseout(4320, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
              {ntitle}, {i}, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same as Active_Parts__Change_MFG, but it sends the part type request instead.
    ''' </summary>
    Private Sub Active_Parts__Change_Part_Type(sender As MenuItem, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim ntitle As String = sender.Text

        Dim allParts As New List(Of Long)
        For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxActive_Parts.SelectedItems
            allParts.Add(sLong(i.GetRow.Cells("AutoNum").Value))
        Next

        For Each i In allParts
            If Not IsNothing(get_Inv_Item(i)) Then
                PRIRELOR.WCF_Engine.Send_Data__Phaseout(4324, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
             {ntitle}, {i}, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles the Retail, Cost of Part and SKU entries, with the menu caption doubling as the grid
    ''' column name. It changes the tagged part only, whatever else is selected.
    ''' </summary>
    Private Sub Active_Parts__Change(sender As MenuItem, e As EventArgs)
        Dim Menu_Item_Title As String = sender.Text
        Dim Part_ID As Long = sender.Tag
        Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)

        If Not IsNothing(item) Then
            Dim target_Row As Janus.Windows.GridEX.GridEXRow
            For Each Row As Janus.Windows.GridEX.GridEXRow In gxActive_Parts.GetRows
                If Row.Cells("AutoNum").Value = Part_ID Then
                    target_Row = Row
                    Exit For
                End If
            Next
            If IsNothing(target_Row) Then
                Exit Sub
            End If

            ' The prompt starts with the cell's shown text, so a price starts as currency text.
            ' For example, a Retail cell of "$12.50" left as it is compares equal and sends
            ' nothing, and an empty answer also sends nothing.
            Dim ntitle As String = InputBox("Change " & Menu_Item_Title & " for " & item.Part_Title, "Change", target_Row.Cells(Menu_Item_Title).Value).Trim
            If ntitle = target_Row.Cells(Menu_Item_Title).Value OrElse
                    String.IsNullOrEmpty(ntitle) Then


            Else

                ' The trimmed entry is sent as typed, keyed by the column name and the part ID.
                ' The grid is not changed here.
                PRIRELOR.WCF_Engine.Send_Data__Phaseout("4300", Menu_Item_Title, ntitle, Part_ID, 0,
                     0, inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, 0)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike Active_Parts__Change, this handler ignores only an unchanged entry, so an empty
    ''' answer is sent and clears the alias.
    ''' </summary>
    Private Sub Active_Parts__Change__Alias(sender As MenuItem, e As EventArgs)
        Dim Part_ID As Long = sender.Tag
        Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)

        If Not IsNothing(item) Then
            Dim target_Row As Janus.Windows.GridEX.GridEXRow
            For Each Row As Janus.Windows.GridEX.GridEXRow In gxActive_Parts.GetRows
                If Row.Cells("AutoNum").Value = Part_ID Then
                    target_Row = Row
                    Exit For
                End If
            Next
            ' The row is needed only to confirm that the part is listed; the default text comes
            ' from the part itself.
            If IsNothing(target_Row) Then
                Exit Sub
            End If

            Dim ntitle As String = InputBox("Change Invoice Alias for " & item.Part_Title, "Change", item.Invoice_Alias).Trim
            If ntitle = item.Invoice_Alias Then


            Else



                PRIRELOR.WCF_Engine.Send_Data__Phaseout("4300", "Invoice_Alias", ntitle, Part_ID, 0,
                    0, inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' With one part selected, the dialog opens on that part's color; with several, it opens on the
    ''' dialog's default. In both cases the chosen color goes to every selected part.
    ''' </summary>
    Private Sub Active_Parts__Change_Color(sender As MenuItem, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim Part_ID As Long

        Dim d As New ColorDialog
        If gxActive_Parts.SelectedItems.Count = 1 Then
            Part_ID = gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value

            Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)

            If IsNothing(item) Then
                Exit Sub
            End If
            d.Color = item.get_Color
        End If


        Dim newColor As String = ""
        ' The inventory's saved colors fill the dialog's custom color slots.
        d.CustomColors = inv.Color_List.ToArray

        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Colors are sent as "R*G*B*"; for example, the color (255, 165, 0) becomes
            ' "255*165*0*".
            newColor = d.Color.R & "*" & d.Color.G & "*" & d.Color.B & "*"

            Dim allParts As New List(Of Long)
            For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxActive_Parts.SelectedItems
                allParts.Add(sLong(i.GetRow.Cells("AutoNum").Value))
            Next

            For Each i In allParts
                Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(i)
                If Not IsNothing(item) Then
                    PRIRELOR.WCF_Engine.Send_Data__Phaseout(4328, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID, {newColor}, {i}, Nothing)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Renames the tagged part. The "Title" menu caption maps to the grid's Part column.
    ''' </summary>
    Private Sub Active_Parts__Change_Part(sender As MenuItem, e As EventArgs)
        Dim Menu_Item_Title As String = sender.Text

        If Menu_Item_Title = "Title" Then
            Menu_Item_Title = "Part"
        End If

        Dim Part_ID As Long = sender.Tag

        Dim target_Row As Janus.Windows.GridEX.GridEXRow
        For Each Row As Janus.Windows.GridEX.GridEXRow In gxActive_Parts.GetRows
            If Row.Cells("AutoNum").Value = Part_ID Then
                target_Row = Row
                Exit For
            End If
        Next
        If IsNothing(target_Row) Then
            Exit Sub
        End If

        Dim ntitle As String = InputBox("Change " & Menu_Item_Title, "Change", target_Row.Cells(Menu_Item_Title).Value).Trim
        If ntitle = target_Row.Cells(Menu_Item_Title).Value OrElse
            String.IsNullOrEmpty(ntitle) Then

        Else

            ' The old title is kept so it can be sent along with the new one.
            Dim ref_value As String = target_Row.Cells(Menu_Item_Title).Value
            'See if another Item has this title
            For Each Row As Janus.Windows.GridEX.GridEXRow In gxActive_Parts.GetRows
                ' Any row that already shows the new title blocks the rename with a message, and
                ' nothing is sent.
                If Row.Cells("Part").Value = ntitle Then
                    MessageBox.Show("Part title already used")

                    Exit Sub
                End If
            Next

            PRIRELOR.WCF_Engine.Send_Data__Phaseout("4301", ref_value, ntitle, Part_ID, inv.Selected_Pricing_Group.AutoNum,
                                               0, inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, 0)

        End If
    End Sub

    ''' <summary>
    ''' Adds to one vehicle's stock of the first selected part. The current count is looked up by
    ''' part title on that vehicle and is 0 when the vehicle has no entry. The prompt shows the
    ''' count and defaults to 0.
    ''' </summary>
    Private Sub Active_Parts__Stock_Add(sender As Object, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim Vehicle_ID As Long = sender.Tag
        Dim selected_Vehicle As PRIRELOR.Vehicles.Vehicle_Details = get_Vehicle(Vehicle_ID)
        If IsNothing(selected_Vehicle) Then
            Exit Sub
        End If

        Dim Part_ID As Long = gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value

        Dim fItem As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
        If IsNothing(fItem) Then
            Exit Sub
        End If

        Dim existing_Stock As Decimal = 0D
        Dim fStock_Item = selected_Vehicle.get_Stock_Item(fItem.Part_Title)

        If Not IsNothing(fStock_Item) Then
            existing_Stock = fStock_Item.Stock_Count
        End If

        Dim add_Stock As String = InputBox("Part " & fItem.Part_Title & ": " &
                        existing_Stock & vbCrLf & "Enter the amount below you would like to Add to the total.", "Add Stock: " & selected_Vehicle.Title, 0).Trim


        ' An entry of 0 stops without sending anything.
        If sDecimal(add_Stock) = 0D Then
            Exit Sub
        End If

        ' The new total is sent, not the amount added. Example: 4 in stock plus 3 entered sends 7.
        existing_Stock += sDecimal(add_Stock)

        PRIRELOR.WCF_Engine.Send_Data__Phaseout(4400, Me.inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
                               {fItem.Part_Title, existing_Stock.ToString}, {inv.Selected_Pricing_Group.AutoNum, selected_Vehicle.AutoNum}, Nothing)

    End Sub

    ''' <summary>
    ''' Same flow as Active_Parts__Stock_Add, but the entered amount is taken off the current count.
    ''' </summary>
    Private Sub Active_Parts__Stock_Subtract(sender As Object, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim Vehicle_ID As Long = sender.Tag
        Dim selected_Vehicle As PRIRELOR.Vehicles.Vehicle_Details = get_Vehicle(Vehicle_ID)

        Dim Part_ID As Long = gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value
        Dim fItem As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
        If IsNothing(fItem) Then
            Exit Sub
        End If

        Dim existing_Stock As Decimal = 0D
        Dim fStock_Item = selected_Vehicle.get_Stock_Item(fItem.Part_Title)

        If Not IsNothing(fStock_Item) Then
            existing_Stock = fStock_Item.Stock_Count
        End If

        Dim add_Stock As String = InputBox("Part " & fItem.Part_Title & ": " &
                        existing_Stock & vbCrLf & "Enter the amount below you would like to Subtract from the total.", "Add Stock: " & selected_Vehicle.Title, 0).Trim


        If sDecimal(add_Stock) = 0 Then
            Exit Sub
        End If

        existing_Stock -= sDecimal(add_Stock)

        ' The total is floored at 0. Example: 4 in stock minus 6 entered sends 0, not -2.
        If existing_Stock < 0 Then
            existing_Stock = 0D
        End If
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(4400, Me.inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
                             {fItem.Part_Title, existing_Stock.ToString}, {inv.Selected_Pricing_Group.AutoNum, selected_Vehicle.AutoNum}, Nothing)

    End Sub

    ''' <summary>
    ''' Sets an absolute stock count. The vehicle is the focused one when there is one; otherwise it
    ''' is the one named by the menu Tag.
    ''' </summary>
    Private Sub Active_Parts__Stockv2(sender As MenuItem, e As EventArgs)

        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' IIf evaluates both branches, so get_Vehicle runs even when a vehicle is focused; its
        ' result is used only when none is.
        Dim selected_Vehicle As PRIRELOR.Vehicles.Vehicle_Details = IIf(IsNothing(inv.Focused_Vehicle), get_Vehicle(CLng(sender.Tag)), inv.Focused_Vehicle)

        If Not IsNothing(selected_Vehicle) Then
            Dim set_Stock As Decimal = 0D
            If gxActive_Parts.SelectedItems.Count > 1 Then
                ' With several parts selected, the same value goes to all of them, and a value of
                ' 0 is still sent. Cancel or an empty entry sends nothing.
                Dim stock_Entry As String = InputBox("Set Stock for " & gxActive_Parts.SelectedItems.Count.ToString & " parts.  Enter new Stock Amount", "Set Stock")
                If String.IsNullOrWhiteSpace(stock_Entry) Then
                    Exit Sub
                End If
                set_Stock = sDecimal(stock_Entry)
                For Each sel As Janus.Windows.GridEX.GridEXSelectedItem In gxActive_Parts.SelectedItems

                    Dim Part_ID As Long = sel.GetRow.Cells("AutoNum").Value
                    Dim fItem As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
                    If Not IsNothing(fItem) Then
                        PRIRELOR.WCF_Engine.Send_Data__Phaseout(4400, Me.inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
                         {fItem.Part_Title, set_Stock.ToString}, {inv.Selected_Pricing_Group.AutoNum, selected_Vehicle.AutoNum}, Nothing)
                    End If
                Next
            Else
                Dim Part_ID As Long = gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value
                Dim fItem As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
                If IsNothing(fItem) Then
                    Exit Sub
                End If
                Dim existing_Stock As Decimal = 0D
                Dim fStock_Item = selected_Vehicle.get_Stock_Item(fItem.Part_Title)
                If Not IsNothing(fStock_Item) Then
                    existing_Stock = fStock_Item.Stock_Count
                End If

                ' For one part, the prompt starts with the current count. Example: a current count
                ' of 5 and an entry of 8 sends 8. A result of 0 sends nothing, unlike the path for
                ' several parts.
                set_Stock = sDecimal(InputBox("Stock " & fItem.Part_Title & ": " &
                                existing_Stock.ToString, "Set Stock: " & selected_Vehicle.Title, existing_Stock.ToString))
                If set_Stock = 0D Then
                    Exit Sub
                End If

                PRIRELOR.WCF_Engine.Send_Data__Phaseout(4400, Me.inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID,
                             {fItem.Part_Title, set_Stock.ToString}, {inv.Selected_Pricing_Group.AutoNum, selected_Vehicle.AutoNum}, Nothing)
            End If
        End If




    End Sub

    ''' <summary>
    ''' Adds a stock column titled with the vehicle name at index 10, after Part_Type, so the cell
    ''' indexes that gxActive_Parts_FormattingRow uses stay the same. Each stock entry is written to
    ''' the first row whose Part cell equals the entry's title, and entries without a matching row
    ''' are skipped.
    ''' </summary>
    Friend Sub Add_Vehicle_To_GX(v As PRIRELOR.Vehicles.Vehicle_Details)
        Dim gxcol As New Janus.Windows.GridEX.GridEXColumn(v.Title)
        gxcol.FormatString = "0.00;-0.00; "
        gxActive_Parts.RootTable.Columns.Insert(10, gxcol)
        For Each item In v.Item_Stock
            For Each row As Janus.Windows.GridEX.GridEXRow In Me.gxActive_Parts.GetRows
                If row.Cells("Part").Value = item.Part_Title Then
                    row.BeginEdit()
                    row.Cells(v.Title).Value = item.Stock_Count
                    row.EndEdit()
                    Exit For
                End If
            Next
        Next
    End Sub


    ''' <summary>
    ''' Asks once for the whole selection; only Yes goes ahead, and No or Cancel stop. A delete
    ''' request is then sent for each selected part still in inv, with no data array and the part
    ''' ID. The grid is not changed here.
    ''' </summary>
    Private Sub Active_parts__Delete(sender As MenuItem, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim item As PRIRELOR.Inventory.Inv_Item__Detail

        If gxActive_Parts.SelectedItems.Count > 1 Then

            If MessageBox.Show("Confirm Delete " & gxActive_Parts.SelectedItems.Count & " Parts?", "Delete Parts", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            Else
                Exit Sub
            End If
        Else
            item = get_Inv_Item(sLong(gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value))
            If IsNothing(item) Then
                Exit Sub
            End If

            If MessageBox.Show("Confirm Delete " & item.Part_Title & "?", "Delete Part", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            Else
                Exit Sub
            End If
        End If



        Dim allParts As New List(Of Long)
        For Each i As Janus.Windows.GridEX.GridEXSelectedItem In gxActive_Parts.SelectedItems
            allParts.Add(sLong(i.GetRow.Cells("AutoNum").Value))
        Next

        For Each i In allParts
            item = get_Inv_Item(i)
            If Not IsNothing(item) Then
                PRIRELOR.WCF_Engine.Send_Data__Phaseout(4030, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID, Nothing, {i}, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves stock of the first selected part from the focused vehicle to the vehicle in the Tag;
    ''' the menu offers this only while a vehicle is focused. It stops if the focused vehicle has no
    ''' entry for the part or the target vehicle is not found.
    ''' </summary>
    Private Sub Active_parts__Transfer(sender As MenuItem, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim Part_ID As Long = gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value
        Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
        If IsNothing(item) Then
            Exit Sub
        End If

        Dim fStock_Item = inv.Focused_Vehicle.get_Stock_Item(item.Part_Title)
        If IsNothing(fStock_Item) Then
            Exit Sub

        End If

        Dim Vehicle_ID As Long = sender.Tag
        'Find Vehicle
        Dim selected_Vehicle As PRIRELOR.Vehicles.Vehicle_Details = get_Vehicle(Vehicle_ID)
        If IsNothing(selected_Vehicle) Then
            Exit Sub
        End If

        Dim eStock_Item = selected_Vehicle.get_Stock_Item(item.Part_Title)


        Dim Existing_Stock_eStock As Decimal
        If IsNothing(eStock_Item) Then
            Existing_Stock_eStock = 0D
        Else
            Existing_Stock_eStock = eStock_Item.Stock_Count
        End If

        ' newPrice holds the quantity to move. It defaults to the whole source count, and 0 stops
        ' the transfer.
        Dim newPrice As Decimal = sDecimal(InputBox(Prompt:="Transfer " & item.Part_Title & " from " & inv.Focused_Vehicle.Title & " to " & selected_Vehicle.Title & vbCrLf & vbCrLf &
                                           inv.Focused_Vehicle.Title & ": " & fStock_Item.Stock_Count & vbCrLf &
                                           selected_Vehicle.Title & ": " & Existing_Stock_eStock &
                                           vbCrLf & vbCrLf & "Entry Quantity To Transfer", Title:="Tranfer Part", DefaultResponse:=fStock_Item.Stock_Count))

        If newPrice = 0D Then
            Exit Sub
        End If

        Dim Existing_Stock_fStock As Decimal = fStock_Item.Stock_Count
        ' Example: the source has 5, the destination has 2, and 3 is transferred, so 2 and 5 are
        ' sent. No more than the source holds is moved, so the source is never sent below 0.
        Existing_Stock_fStock -= newPrice

        If Existing_Stock_fStock < 0 Then
            ' Asking for more than the source holds moves all of it. Example: 5 in the source, 2
            ' in the destination and 8 entered gives 0 and 7.
            newPrice = fStock_Item.Stock_Count
            Existing_Stock_fStock = 0D
        End If

        Existing_Stock_eStock += newPrice

        'Transfer Item
        'Recepient Add
        'Originator Remove

        'Send Update
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(4400, Me.inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID, {item.Part_Title, Existing_Stock_fStock.ToString}, {inv.Selected_Pricing_Group.AutoNum, inv.Focused_Vehicle.AutoNum}, Nothing)

        'Send Update
        'Recepient Part
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(4400, Me.inv.Selected_MA.AutoNum, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID, {item.Part_Title, Existing_Stock_eStock.ToString}, {inv.Selected_Pricing_Group.AutoNum, selected_Vehicle.AutoNum}, Nothing)


    End Sub

    ''' <summary>
    ''' Sets where the first selected part sits in the focused vehicle, and does nothing without a
    ''' focused vehicle. The prompt's title shows the current location, and the trimmed entry is
    ''' sent even when it is empty.
    ''' </summary>
    Private Sub Active_Parts__Part_Location(sender As Object, e As EventArgs)

        If Not IsNothing(inv.Focused_Vehicle) Then
            Dim Part_ID As Long = sLong(gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value)
            Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
            If IsNothing(item) Then
                Exit Sub
            End If

            Dim fStock_Item = inv.Focused_Vehicle.get_Stock_Item(item.Part_Title)
            Dim Existing_Stock As String = ""
            If Not IsNothing(fStock_Item) Then
                Existing_Stock = fStock_Item.Part_Location & ""
            End If

            Dim newLocation As String = InputBox(Prompt:="Enter New Part Location for " & item.Part_Title, Title:=Existing_Stock, DefaultResponse:="").Trim


            PRIRELOR.WCF_Engine.Send_Data__Phaseout(4280, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID, {newLocation}, {inv.Focused_Vehicle.AutoNum, item.AutoNum}, Nothing)


        End If


    End Sub

    ''' <summary>
    ''' Flags units of the first selected part as used on the tagged vehicle. Nothing happens when
    ''' that vehicle has no stock entry for the part. With exactly one unit in stock, the quantity
    ''' is 1 without asking; otherwise the prompt defaults to the full count, and 0 stops.
    ''' </summary>
    Private Sub Active_Parts__Flag_Used(sender As Object, e As EventArgs)
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim Part_ID As Long = sLong(gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value)
        Dim item As PRIRELOR.Inventory.Inv_Item__Detail = get_Inv_Item(Part_ID)
        If IsNothing(item) Then
            Exit Sub
        End If

        Dim Vehicle_ID As Long = sender.Tag
        Dim selected_Vehicle As PRIRELOR.Vehicles.Vehicle_Details = get_Vehicle(Vehicle_ID)
        If IsNothing(selected_Vehicle) Then
            Exit Sub
        End If

        Dim fStock_Item = selected_Vehicle.get_Stock_Item(item.Part_Title)


        If Not IsNothing(fStock_Item) Then
            Dim qty As Decimal
            If fStock_Item.Stock_Count = 1 Then
                qty = 1
            Else

                qty = sDecimal(InputBox("Enter Qty to flag as Used.  This will remove them from current stock", "Flag Used", fStock_Item.Stock_Count))
                If qty = 0 Then

                    Exit Sub
                End If
            End If

            ' The request carries the compiled part, the quantity and the value of
            ' My_Settings.MeMe.Get_Name, keyed by vehicle and pricing group.
            PRIRELOR.WCF_Engine.Send_Data__Phaseout(4420, 0, PRIRELOR.WCF_Engine.Sections.Accounting, inv.parent_page_ID, {item.Compile, qty.ToString, mod_Local.My_Settings.MeMe.Get_Name}, {selected_Vehicle.AutoNum, inv.Selected_Pricing_Group.AutoNum}, Nothing)
        End If
    End Sub

    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        PRIRELOR.Export_PHASEOUT.v2(Me.gxActive_Parts, "Active Parts", "", "", False, False, False, False)

    End Sub

    ''' <summary>
    ''' Double-clicking opens the editor for the first selected part, the same way Edit_This_Part
    ''' does.
    ''' </summary>
    Private Sub gxActive_Parts_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxActive_Parts.MouseDoubleClick
        If gxActive_Parts.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim Part_ID As Long = gxActive_Parts.SelectedItems(0).GetRow.Cells("AutoNum").Value
        menu__Edit_Part(New MenuItem With {.Tag = Part_ID}, Nothing)

    End Sub

    ''' <summary>
    ''' Opens a modeless bulk transfer window with the current inventory lists and tracking group.
    ''' Its results come back through Transfered_Items.
    ''' </summary>
    Private Sub buttBulkTransfer_Click(sender As Object, e As EventArgs) Handles buttBulkTransfer.Click
        Dim ft As New frm_Inv_Bulk_Transfer(Me.Selected_Tracking_Part_Group, inv.Owner_Titles, inv.Selected_MA, inv.Selected_Pricing_Group, inv.Part_Groups, Me.my_page_id, inv.Supplier_Title_List, inv.Part_Type_List, inv.Active_Parts, inv.Color_List, inv.Selected_Vehicles)
        AddHandler ft.Transfered_Items, AddressOf frm_Inv_Bulk_Transfer__Transfered_Items
        ft.Visible = True
        ft.Show()
        ft.BringToFront()

    End Sub
    ''' <summary>
    ''' Matches each returned vehicle to a vehicle in inv by AutoNum and applies the returned stock
    ''' entries to it, then rebuilds the list and raises Refresh_Needed.
    ''' </summary>
    Private Sub frm_Inv_Bulk_Transfer__Transfered_Items(transfered_List As List(Of PRIRELOR.Vehicles.Vehicle_Details))
        For Each item In transfered_List
            Dim v As PRIRELOR.Vehicles.Vehicle_Details = get_Vehicle(item.AutoNum)
            For Each t In item.Item_Stock
                v.update_Stock(t)
            Next
        Next
        Me.Active_Parts__Refresh()
        RaiseEvent Refresh_Needed(Me.my_page_id)
    End Sub


    Private Sub buttShowAllParts_Click(sender As Object, e As EventArgs) Handles buttShowAllParts.Click

        ' The caption names what the next click will do; for example, after the flag is turned off
        ' the button reads "Show All Parts". The flag changes the list only while a vehicle is
        ' focused.
        If whenfocused__Display_All_Parts Then
            whenfocused__Display_All_Parts = False
            buttShowAllParts.Text = "Show All Parts"
        Else
            whenfocused__Display_All_Parts = True
            buttShowAllParts.Text = "Show Only Focused Vehicle's Parts"
        End If
        Active_Parts__Refresh()
    End Sub

    Private Sub buttImport_Click(sender As Object, e As EventArgs) Handles buttImport.Click
        ' The current tracking group goes with the request and is Nothing when none was set.
        RaiseEvent Import_Request(Me.Selected_Tracking_Part_Group)
    End Sub
End Class
