''' <summary>
''' Shows one stock order unpacked from a data packet. The user can send its items back to the
''' used-part lists whole, by quantity or by title, and can run an unboxing check against a chosen
''' vehicle. Every change goes out as a request tagged with this form's page ID.
''' Connection__Response picks out the matching replies and hands them to
''' Connection__Response__Action on the form's thread, which updates Order_Items, the caller's
''' used-part lists and the grids. Returns of several items go through Parts_To_Return one request
''' at a time, each started by the previous reply, while unboxing rows live in Unboxed_Items and are
''' saved as one serialised block after each change.
''' </summary>
Public Class frm_Inventory__Order
#Region "Structures"
    ''' <summary>
    ''' Raised after an order completes, or after a return whose request did not carry the NoRefresh
    ''' flag, so the owner can reload its orders.
    ''' </summary>
    Public Event Update_Orders()
    ''' <summary>
    ''' Raised together with Update_Orders once a return, including any queued ones, has finished,
    ''' so the owner can redraw the used-part lists this form has already added to.
    ''' </summary>
    Public Event Update_Used_Parts()
#End Region

#Region "Declarations"
    ''' <summary>
    ''' Filled from the first record of the constructor's packet; its AutoNum goes with every order
    ''' request and its Owner_ID is compared with the unboxing target.
    ''' </summary>
    Private Selected_Order As IDSS.Inventory.Stock_Order
    ''' <summary>
    ''' The order's lines, one per item record in the packet; items leave this list only when the
    ''' server confirms their removal.
    ''' </summary>
    Private Order_Items As List(Of IDSS.Inventory.Used_Stock_Item)
    Private Selected_Vehicles As New List(Of IDSS.Vehicles.Vehicle_Details)
    ''' <summary>
    ''' Tags every request sent from this form; Connection__Response ignores replies that carry any
    ''' other page ID.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID
    Private inv As IDSS.Inventory.Inventory_Details
    ''' <summary>
    ''' Replaced in the constructor by the caller's list, as is Used_Part_List__Autos, so parts and
    ''' IDs added after a return land in the caller's lists.
    ''' </summary>
    Private Used_Part_List As New List(Of IDSS.Inventory.Used_Stock_Item)
    ''' <summary>
    ''' Holds the rest of a multi-item return; each Remove_From_Order reply dequeues and sends the
    ''' next one.
    ''' </summary>
    Private Parts_To_Return As New Queue(Of IDSS.Inventory.Used_Stock_Item)
    Private Used_Part_List__Autos As List(Of Long)
    ''' <summary>
    ''' Rows of the unboxing grid; Save_Unboxed always sends the whole list.
    ''' </summary>
    Private Unboxed_Items As New List(Of Unbox__Detail)
#End Region

    Public Sub New(ByVal datapacket As String, ByRef sv As List(Of IDSS.Vehicles.Vehicle_Details), ByRef invx As IDSS.Inventory.Inventory_Details, ByRef Used_Part_Listx As List(Of IDSS.Inventory.Used_Stock_Item), ByRef Used_Part_List__Autosx As List(Of Long))
        Me.InitializeComponent()
        Me.Selected_Order = New IDSS.Inventory.Stock_Order
        Me.Order_Items = New List(Of IDSS.Inventory.Used_Stock_Item)

        Selected_Vehicles = sv
        inv = invx

        Me.Selected_Order.DeCompile(datapacket)

        While Not String.IsNullOrEmpty(datapacket)

            Dim m As New IDSS.Inventory.Used_Stock_Item
            m.DeCompile(datapacket)
            Order_Items.Add(m)
        End While

        ' The caller's list objects are stored here, so the Adds made in the reply handler change
        ' them directly.
        Used_Part_List = Used_Part_Listx
        Used_Part_List__Autos = Used_Part_List__Autosx
    End Sub

    Private Sub frm_Inventory__Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2
        Me.Text = Selected_Order.Order_PO
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden AutoNum column is what gx_MouseUp reads to find the clicked order item.
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Part Title")
        gx.RootTable.Columns.Add("Owner")
        gx.RootTable.Columns.Add("Qty")
        gx.RootTable.Columns.Add("Mfg").Caption = "Supplier"
        gx.RootTable.Columns.Add("SKU")
        gx.RootTable.Columns.Add("Used On")
        gx.RootTable.SortKeys.Add("Used On")

        gxUnbox.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxUnbox.RootTable.Columns.Add("Confirmed", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        gxUnbox.RootTable.Columns.Add("Part Title")
        gxUnbox.RootTable.Columns.Add("Qty")
        gxUnbox.RootTable.Columns.Add("Part Location")
        gxUnbox.RootTable.Columns.Add("Result")
        gxUnbox.RootTable.Columns.Add("Unboxed By")
        gxUnbox.RootTable.Columns.Add("Unboxed On")

        Refresh_Screen()

        ' The handler is attached here and detached in FormClosing, so replies reach the form only
        ' while it is open.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response

        IDSS.Core.setDefault_Font(Me)
    End Sub

    ''' <summary>
    ''' Replies from every page arrive through one shared event. Only those with this form's page ID
    ''' are handled, and Invoke runs the action on the form's thread before any control is touched.
    ''' Any exception raised through Invoke is discarded.
    ''' </summary>
    Private Sub Connection__Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            Try
                Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Each case reads the arrays sent with its request: r.s holds the strings, r.l the
        ' numbers, and r.l(2) the NoRefresh flag where one was sent.
        Select Case r.header
            Case IDSS.WCF_Engine.networkHeader.Change_Part_Location
                If r.Result_to_Boolean Then
                    For Each c In Unboxed_Items
                        ' The request was sent with {new location, title}, so s(1) finds the row
                        ' and s(0) is the new value; the inventory cache gets the same value, and
                        ' the search stops at the first matching title.
                        If c.Title = r.s(1) Then
                            c.Part_Location = r.s(0)
                            inv.update_Part_Location(r.s(1), r.s(0), Selected_Order.Owner_ID)
                            Refresh_UnBoxing()
                            Exit Sub
                        End If
                    Next
                End If
            Case IDSS.WCF_Engine.networkHeader.Complete_Used_Order
                If r.Result_to_Boolean Then ' and its parts were returned to Inventory

                    ' The menu item was disabled when the request went out; it is re-enabled only
                    ' on failure, since success closes the form.
                    RaiseEvent Update_Orders()
                    Me.Close()
                Else
                    MessageBox.Show("Failed to Complete Order")
                    CompleteOrderToolStripMenuItem.Enabled = True
                End If
            Case IDSS.WCF_Engine.networkHeader.Lookup_Receipt
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("Failed to lookup source")
                Else
                    ' Results carry two fields, each ended by "**3": a receipt GUID, then who
                    ' moved the parts. With a GUID, Process.Start opens the generated URL in its
                    ' default handler; without one, only the mover is shown.
                    Dim sBlock = r.Results
                    Dim sGuidReceipt As String = Cut(sBlock, "**3")
                    Dim Moved_By As String = Cut(sBlock, "**3")
                    If Not String.IsNullOrEmpty(sGuidReceipt) Then
                        Process.Start(IDSS.EI.mgr.Generate_URL(sGuid(sGuidReceipt), inv.Selected_MA.AutoNum))
                    Else
                        MessageBox.Show("Part(s) Moved by " & Moved_By)
                    End If
                End If

            Case IDSS.WCF_Engine.networkHeader.Remove_From_Order
                If r.Result_to_Boolean Then
                    ' Exit For right after Remove is required, because a List changed inside its
                    ' own For Each throws on the next step.
                    For Each x In Order_Items
                        If x.AutoNum = r.l(0) Then
                            Order_Items.Remove(x)
                            Used_Part_List.Add(x)
                            Used_Part_List__Autos.Add(x.AutoNum)
                            Exit For
                        End If
                    Next
                    Refresh_Screen()
                    ' The next queued item is sent only now, because Return_To_Used builds its
                    ' keep-list from Order_Items as this reply has just left it. Queued sends
                    ' always pass False for NoRefresh.
                    If Parts_To_Return.Count > 0 Then
                        Return_To_Used(Parts_To_Return.Dequeue.AutoNum, False)
                    Else
                        If r.l(2) = 0 Then
                            RaiseEvent Update_Used_Parts()
                            RaiseEvent Update_Orders()
                        End If
                    End If
                End If
            ' This is sent only when the order had one item left. On success the part is added to
            ' the used lists, and the form closes whatever the result.
            Case IDSS.WCF_Engine.networkHeader.Return_Part_To_Used
                If r.Result_to_Boolean Then
                    ' The part is added to the used lists but not removed from Order_Items,
                    ' because the form closes just below.
                    For Each x In Order_Items
                        If x.AutoNum = r.l(0) Then
                            Used_Part_List.Add(x)
                            Used_Part_List__Autos.Add(x.AutoNum)
                            Exit For
                        End If
                    Next
                End If
                If r.l(2) = 0 Then
                    RaiseEvent Update_Orders()
                    RaiseEvent Update_Used_Parts()
                End If
                Me.Close()
            Case IDSS.WCF_Engine.networkHeader.Return_Qty
                ' Result_to_Long is the AutoNum of the new used row, and the request sent {kept,
                ' returned} as strings. For 2 returned from an item of 5, s(0) = "3" becomes the
                ' item's Qty, and a copy with Qty 2 and the new AutoNum joins the used lists.
                If r.Result_to_Long > 0 Then
                    Selected_Order.Qty_Expected = sInt(r.s(0))
                    For Each x In Order_Items
                        If x.AutoNum = r.l(0) Then
                            x.Qty = sInt(r.s(0))
                            Dim y As New IDSS.Inventory.Used_Stock_Item
                            y.DeCompile(x.Compile)
                            y.Qty = sInt(r.s(1))
                            y.AutoNum = r.Result_to_Long
                            Used_Part_List.Add(y)
                            Used_Part_List__Autos.Add(y.AutoNum)
                            Exit For
                        End If
                    Next
                Else
                    MessageBox.Show("Failed to Return Part Qty")
                End If
                ' The grid is redrawn only for the request without NoRefresh.
                If r.l(2) = 0 Then
                    Refresh_Screen()
                    RaiseEvent Update_Orders()
                    RaiseEvent Update_Used_Parts()
                End If
            Case IDSS.WCF_Engine.networkHeader.Request_unBoxing
                ' Results is the saved unboxing block, or empty when nothing has been saved yet;
                ' buttUnBox was disabled in menu__UnBox until this reply.
                Decompile_UnBoxing(r.Results)
                buttUnBox.Enabled = True

            Case IDSS.WCF_Engine.networkHeader.Confirm_Unboxedit
                If r.Result_to_Boolean Then
                    Refresh_UnBoxing()
                Else
                    MessageBox.Show("Failed to Confirm Part", "Confirm Part")
                End If
                ' Save_Unboxed disabled the grid; it is re-enabled whether or not the save
                ' succeeded.
                gxUnbox.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Tag is the part title from the unboxing menu. Parts unknown to inv are skipped silently. The
    ''' current location for the order owner is the default answer, and a blank or cancelled
    ''' InputBox sends nothing. The row itself changes only when the Change_Part_Location reply
    ''' succeeds.
    ''' </summary>
    Private Sub menu__Part_Location(sender As Object, e As EventArgs)
        Dim m = get_Unboxed(sender.Tag)
        Dim item As IDSS.Inventory.Inv_Item__Detail = inv.get_Part(m.Title)
        If Not IsNothing(item) Then
            Dim x = inv.get_Stock_Item(m.Title, Selected_Order.Owner_ID)
            Dim txt As String = ""
            If Not IsNothing(x) Then
                txt = x.Part_Location
            End If
            Dim input As String = InputBox("Enter New Part Location for " & m.Title, "Change Part Location", txt).Trim
            If String.IsNullOrEmpty(input) Then Exit Sub
            IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.networkHeader.Change_Part_Location, 0, IDSS.WCF_Engine.Sections.Accounting, my_page_id, {input, m.Title}, {Selected_Order.Owner_ID, item.AutoNum}, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Tag holds the Used_Stock_Item itself. The edit form opens modeless, and its refresh request
    ''' only redraws the unboxing grid.
    ''' </summary>
    Private Sub menu__Edit_Part(sender As Object, e As EventArgs)
        Dim m = CType(sender.Tag, IDSS.Inventory.Used_Stock_Item)
        Dim item As IDSS.Inventory.Inv_Item__Detail = inv.get_Part(m.Part_Title)
        If Not IsNothing(item) Then
            Dim frm As New frm_Inv_Part__Edit(inv.Supplier_Title_List, inv.Part_Type_List, item, inv.Selected_Vehicles, inv.Selected_Pricing_Group.AutoNum, inv.Selected_MA, inv.Part_Groups)
            AddHandler frm.Refresh_Requested, AddressOf frm_inv_Part__Edit__Refresh_Requested
            frm.Visible = True
            frm.BringToFront()
            frm.Show()
        End If
    End Sub
    ''' <summary>
    ''' target_Item is not used; Refresh_UnBoxing redraws rows with the locations they already hold.
    ''' </summary>
    Private Sub frm_inv_Part__Edit__Refresh_Requested(ByVal target_Item As IDSS.Inventory.Inv_Item__Detail)

        Refresh_UnBoxing()
    End Sub

#Region "UnBox Process"
    Public Class Unbox__Detail
        Public Title As String
        Public Qty As Integer
        Public Result As String
        Public Unboxed_By As String
        Public Confirmed As Boolean
        ''' <summary>
        ''' Kept in UTC and converted to local time only for display.
        ''' </summary>
        Public GMT_Stamp As Date
        Public Part_AutoNum As Long
        Private Const key_mid As String = "@2yE"
        Private Const key_end As String = "j\A)4"

        Public Part_Location As String

        Public Sub New()

        End Sub
#Region "Compile"
        Public Function Compile() As String
            Dim sBlock As String = ""
            sBlock &= Confirmed & key_mid
            sBlock &= Title & key_mid
            sBlock &= Qty & key_mid
            sBlock &= Result & key_mid
            sBlock &= Unboxed_By & key_mid
            sBlock &= IDSS.Date_TS.get_SDT(GMT_Stamp) & key_mid
            sBlock &= Part_AutoNum & key_mid
            sBlock &= key_end
            Return sBlock
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            ' m is the whole record without key_end; each later Cut takes the next field from it
            ' in Compile's order.
            Dim m = Cut(sBlock, key_end)
            Me.Confirmed = Cut(m, key_mid)
            Me.Title = Cut(m, key_mid)
            Me.Qty = Cut(m, key_mid)
            Me.Result = Cut(m, key_mid)
            Me.Unboxed_By = Cut(m, key_mid)
            Me.GMT_Stamp = IDSS.Date_TS.set_SDT(Cut(m, key_mid))
            Me.Part_AutoNum = sLong(Cut(m, key_mid))
        End Sub

        ''' <summary>
        ''' Unboxed_By stores a personnel ID taken from My_Settings.MeMe.ID. This returns the
        ''' person's name, the raw stored value when no person is found, or "" when nothing is set.
        ''' </summary>
        Friend Function get_Unboxed_By() As String
            If String.IsNullOrEmpty(Unboxed_By) Then
                Return ""
            Else
                Dim ms = IDSS.Personnel.Mgr.Get_Per(Unboxed_By)
                If IsNothing(ms) Then Return Unboxed_By
                Return ms.Get_Name
            End If
        End Function
#End Region
    End Class
    ''' <summary>
    ''' With no saved block, one default row per distinct part title is built from Order_Items,
    ''' summing quantities. Items A×2, B×1, A×3 give A×5 and B×1, and A keeps the AutoNum of the
    ''' first A item; GoTo next_item skips creating a row once one is found. With a saved block,
    ''' each record is read back and its Part_Location is looked up in inv, since that field is not
    ''' stored.
    ''' </summary>
    Private Sub Decompile_UnBoxing(ByVal results As String)
        Unboxed_Items.Clear()
        If String.IsNullOrEmpty(results) Then
            'build Default UnBoxed List
            For Each itm In Order_Items
                For Each ut In Unboxed_Items
                    If ut.Title = itm.Part_Title Then
                        ut.Qty += itm.Qty
                        GoTo next_item
                    End If
                Next
                Dim unb As New Unbox__Detail
                unb.Qty = itm.Qty
                unb.Title = itm.Part_Title
                unb.Result = ""
                unb.Unboxed_By = ""
                unb.Confirmed = False
                unb.GMT_Stamp = Now.ToUniversalTime
                unb.Part_Location = inv.get_Part_Location(itm.Part_Title, Selected_Order.Owner_ID)
                unb.Part_AutoNum = itm.AutoNum
                Unboxed_Items.Add(unb)
next_item:
            Next
        Else
            While Not String.IsNullOrEmpty(results)
                Dim m As New Unbox__Detail
                m.DeCompile(results)
                m.Part_Location = inv.get_Part_Location(m.Title, Selected_Order.Owner_ID)
                Unboxed_Items.Add(m)
            End While
        End If
        Refresh_UnBoxing()
    End Sub
    ''' <summary>
    ''' Redraws only from Unboxed_Items, so list changes show up on screen only after this is
    ''' called.
    ''' </summary>
    Private Sub Refresh_UnBoxing()
        Me.gxUnbox.ClearItems()
        For Each uIt In Unboxed_Items
            Dim r = gxUnbox.AddItem
            r.BeginEdit()
            r.Cells("Confirmed").Value = uIt.Confirmed
            r.Cells("Part Title").Value = uIt.Title
            r.Cells("Qty").Value = uIt.Qty
            r.Cells("Result").Value = uIt.Result
            r.Cells("Unboxed By").Value = uIt.get_Unboxed_By
            r.Cells("Unboxed On").Value = uIt.GMT_Stamp.ToLocalTime
            r.Cells("Part Location").Value = uIt.Part_Location
            r.EndEdit()
        Next
        gxUnbox.AutoSizeColumns()
    End Sub
#End Region

    ''' <summary>
    ''' Linear search by AutoNum that returns Nothing when the item is gone, for example after an
    ''' earlier reply removed it; every caller checks for that.
    ''' </summary>
    Private Function get_Order_Item(ByVal id As Long) As IDSS.Inventory.Used_Stock_Item
        For Each item In Order_Items
            If item.AutoNum = id Then Return item
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Redraws the header and the part grid from Selected_Order and Order_Items, and as a side
    ''' effect writes Owner_Title on each item.
    ''' </summary>
    Private Sub Refresh_Screen()
        txtPO.Text = Selected_Order.Order_PO
        txtCreated_On.Text = Selected_Order.GMT_Stamp.ToLocalTime
        txtOwner.Text = Get_Owner_Name(Selected_Order.Owner_ID)
        txtFulfilled.Text = Selected_Order.Fulfilled_toString

        gx.ClearItems()
        For Each item In Order_Items
            Dim r = gx.AddItem
            r.BeginEdit()
            r.Cells("AutoNum").Value = item.AutoNum
            r.Cells("Mfg").Value = item.Mfg
            item.Owner_Title = Get_Owner_Name(item.Vehicle_ID)
            r.Cells("Owner").Value = item.Owner_Title
            r.Cells("Part Title").Value = item.Part_Title
            r.Cells("SKU").Value = item.SKU
            r.Cells("Qty").Value = item.Qty
            r.Cells("Used On").Value = item.GMT_Stamp.ToLocalTime
            r.EndEdit()
        Next
        gx.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Looks the ID up among Selected_Vehicles and falls back to its text, so an unknown 42 shows
    ''' as "42".
    ''' </summary>
    Private Function Get_Owner_Name(ByVal id As Long) As String
        For Each V In Selected_Vehicles
            If id = V.AutoNum Then Return V.Title
        Next
        Return id.ToString
    End Function

#Region "Used Part List"
    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub
    Private Sub gx_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseDoubleClick

    End Sub
    ''' <summary>
    ''' Builds the right-click menu for the first selected row. The return and lookup entries carry
    ''' the AutoNum as Tag, while Edit Part carries the Used_Stock_Item itself, as menu__Edit_Part
    ''' expects.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp

        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim ID As Long = gx.SelectedItems().Item(0).GetRow.Cells("AutoNum").Value
        Dim selected_part As IDSS.Inventory.Used_Stock_Item = get_Order_Item(ID)
        If IsNothing(selected_part) Then Exit Sub
        Dim cm As New ContextMenu
        Dim abuild = New MenuItem("Return to Used for Re-Ordering")
        abuild.MenuItems.Add("Selected " & selected_part.Part_Title & " part", AddressOf menu__Return_To_Used).Tag = ID
        abuild.MenuItems.Add("Return Qty of " & selected_part.Part_Title, AddressOf menu__Return_Qty).Tag = ID
        abuild.MenuItems.Add("Return All Entries found of " & selected_part.Part_Title, AddressOf Return_Matching_Part).Tag = ID
        cm.MenuItems.Add(abuild)
        cm.MenuItems.Add("-")
        cm.MenuItems.Add("Edit Part", AddressOf menu__Edit_Part).Tag = selected_part
        cm.MenuItems.Add("Lookup Receipt", AddressOf Lookup_Receipt).Tag = ID

        cm.Show(CType(sender, Control), e.Location)
    End Sub
    ''' <summary>
    ''' Queues every order item with the selected title, the selected one included, so the queue is
    ''' never empty at the Dequeue. Only the first item is sent here, and each Remove_From_Order
    ''' reply sends the next. Clearing first drops anything left over from an earlier run.
    ''' </summary>
    Private Sub Return_Matching_Part(ByVal sender As Object, ByVal e As EventArgs)

        Dim ID As Long = sender.Tag
        Dim selected_part As IDSS.Inventory.Used_Stock_Item = get_Order_Item(ID)
        If IsNothing(selected_part) Then Exit Sub

        Parts_To_Return.Clear()

        For Each item In Order_Items
            If item.Part_Title = selected_part.Part_Title Then
                Parts_To_Return.Enqueue(item)
            End If
        Next

        Return_To_Used(Parts_To_Return.Dequeue.AutoNum, False)
    End Sub
    Private Sub menu__Return_Qty(ByVal sender As Object, ByVal e As EventArgs)
        Dim id As Long = sender.Tag
        Dim selected_part As IDSS.Inventory.Used_Stock_Item = get_Order_Item(id)
        If IsNothing(selected_part) Then Exit Sub
        ' InputBox returns "" on Cancel; that answer, and any answer sInt turns into 0, ends here.
        Dim m As String = InputBox("Please enter how many you want to return for Re-Ordering.", "Return Qty", selected_part.Qty)
        If String.IsNullOrEmpty(m) Then Exit Sub
        Dim i As Integer = sInt(m)
        If i = 0 Then Exit Sub
        Return_Qty(i, selected_part)
    End Sub
    ''' <summary>
    ''' Returning the whole quantity becomes a full return of the item. Otherwise the request
    ''' carries {kept, returned} as strings, so 3 of 5 sends {2, 3}, and {item, order, NoRefresh as
    ''' 1 or 0} as numbers.
    ''' </summary>
    Private Sub Return_Qty(ByVal qty As Integer, ByVal x As IDSS.Inventory.Used_Stock_Item, Optional ByVal NoRefresh As Boolean = False)
        If qty = x.Qty Then Return_To_Used(x.AutoNum, NoRefresh) : Exit Sub

        IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.networkHeader.Return_Qty, IDSS.WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {x.Qty - qty, qty}, {x.AutoNum, Selected_Order.AutoNum, IIf(NoRefresh, 1, 0)}, Nothing)
    End Sub
    Private Sub menu__Return_To_Used(ByVal sender As Object, ByVal e As EventArgs)
        Dim id As Long = sender.Tag
        Return_To_Used(id)

    End Sub
    ''' <summary>
    ''' With only one item left, Return_Part_To_Used is sent and its reply closes the form.
    ''' Otherwise the request lists the items to keep: for items 11, 12 and 13, returning 12 gives
    ''' sBlock "11*13*" and selectedQty equal to item 12's Qty. An ID not in Order_Items leaves
    ''' selectedQty at 0 and keeps every item.
    ''' </summary>
    Private Sub Return_To_Used(ByVal id As Long, Optional ByVal NoRefresh As Boolean = False)
        If Order_Items.Count = 1 Then
            IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.networkHeader.Return_Part_To_Used, IDSS.WCF_Engine.Sections.Accounting, 0, Me.my_page_id, Nothing, {id, Selected_Order.AutoNum, IIf(NoRefresh, 1, 0)}, Nothing)
            Exit Sub
        End If
        'build a Data Packet to send back of those we will keep
        Dim sBlock As String = ""
        Dim selectedQty As Integer = 0
        For Each item In Order_Items
            If id = item.AutoNum Then
                selectedQty = item.Qty
            Else
                sBlock &= item.AutoNum & "*"
            End If
        Next
        IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.networkHeader.Remove_From_Order, IDSS.WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {sBlock, selectedQty}, {id, Selected_Order.AutoNum, IIf(NoRefresh, 1, 0)}, Nothing)
    End Sub

    ''' <summary>
    ''' Tag is the order item's AutoNum; the Lookup_Receipt reply then opens or reports the source.
    ''' </summary>
    Private Sub Lookup_Receipt(ByVal sender As Object, ByVal e As EventArgs)
        Dim ID As Long = sender.Tag
        IDSS.WCF_Engine.Send_Data__Phaseout(IDSS.WCF_Engine.networkHeader.Lookup_Receipt, 0, IDSS.WCF_Engine.Sections.Accounting, my_page_id, Nothing, {ID}, Nothing)

    End Sub
#End Region

    ''' <summary>
    ''' Detaching here stops replies from reaching the form after it has closed.
    ''' </summary>
    Private Sub frm_Inventory__Order_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
#Region "UnBox Processing"
    ''' <summary>
    ''' Confirmed rows only get a disabled label. Every other action is tagged with the title;
    ''' menu__Part_Location and menu_unbox__Confirm use that Tag, while the partial and none
    ''' handlers reread the selected row.
    ''' </summary>
    Private Sub gxUnbox_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxUnbox.MouseUp
        If gxUnbox.SelectedItems.Count = 0 Then Exit Sub
        Dim cm As New ContextMenu
        Dim title As String = gxUnbox.SelectedItems.Item(0).GetRow.Cells("Part Title").Value
        Dim qty As Integer = gxUnbox.SelectedItems.Item(0).GetRow.Cells("Qty").Value


        If gxUnbox.SelectedItems.Item(0).GetRow.Cells("Confirmed").Value = True Then
            Dim tmi = cm.MenuItems.Add(qty & " " & title & " already confirmed")
            tmi.Enabled = False
        Else
            With cm.MenuItems.Add("Confirm " & qty & " " & title, AddressOf menu_unbox__Confirm)
                .Tag = title
            End With
            With cm.MenuItems.Add("Only Parital Arrived", AddressOf menu_unbox__Parital)
                .Tag = title
            End With
            With cm.MenuItems.Add("None Arrived", AddressOf menu_unbox__None)
                .Tag = title
            End With
            With cm.MenuItems.Add("Change Part Location", AddressOf menu__Part_Location)
                .Tag = title
            End With
        End If
        cm.MenuItems.Add("-")
        cm.Show(CType(sender, Control), e.Location)
    End Sub
    ''' <summary>
    ''' Returns the row's whole quantity. Because m is taken from unboxed.Qty, bFullReturn is always
    ''' True: the subtraction below never runs, and the original row is removed at the end.
    ''' </summary>
    Private Sub menu_unbox__None(ByVal sender As Object, ByVal e As EventArgs)
        If gxUnbox.SelectedItems.Count = 0 Then Exit Sub
        Dim partTitle As String = gxUnbox.SelectedItems.Item(0).GetRow.Cells("Part Title").Value
        Dim Qty As Integer = gxUnbox.SelectedItems.Item(0).GetRow.Cells("Qty").Value
        Dim unboxed = get_Unboxed(partTitle)
        If IsNothing(unboxed) Then Exit Sub

        Dim m As Integer = unboxed.Qty
        If m = 0 Then Exit Sub
        Dim returnQty As Integer = m
        Dim bFullReturn As Boolean = False
        If unboxed.Qty = m Then bFullReturn = True
        ' The returned quantity is spread over order items with this title in list order. The item
        ' that covers the rest is split off at once; items used up entirely are queued and go back
        ' one at a time, as in Return_Matching_Part, since each keep-list is built from Order_Items
        ' as the previous answer left it. Units 5 over items of 2 and 4 return 3 of the second,
        ' then all of the first.
        Parts_To_Return.Clear()
        For Each uitem In Order_Items
            If uitem.Part_Title = partTitle AndAlso m > 0 Then
                If m >= uitem.Qty Then

                    Parts_To_Return.Enqueue(uitem)
                    m -= uitem.Qty
                Else
                    Return_Qty(m, uitem)
                    Exit For
                End If
            End If
        Next
        If Parts_To_Return.Count > 0 Then Return_To_Used(Parts_To_Return.Dequeue.AutoNum, False)
        If bFullReturn = False Then unboxed.Qty -= returnQty
        Dim itm As New Unbox__Detail
        itm.DeCompile(unboxed.Compile)
        itm.Qty = returnQty
        itm.Result = "Did Not Arrive"
        itm.Confirmed = True
        itm.Title &= " Returned"
        itm.Unboxed_By = My_Settings.MeMe.ID
        itm.GMT_Stamp = Now.ToUniversalTime
        Unboxed_Items.Add(itm)
        If bFullReturn = True Then Unboxed_Items.Remove(unboxed)
        ' Sends the whole list, the new row included.
        Save_Unboxed()
    End Sub
    ''' <summary>
    ''' Works like menu_unbox__None but with a typed quantity. Returning 2 of a row of 5 leaves that
    ''' row at 3 and adds a confirmed Returned row of 2; returning all 5 removes the row instead.
    ''' </summary>
    Private Sub menu_unbox__Parital(ByVal sender As Object, ByVal e As EventArgs)
        If gxUnbox.SelectedItems.Count = 0 Then Exit Sub
        Dim partTitle As String = gxUnbox.SelectedItems.Item(0).GetRow.Cells("Part Title").Value
        Dim Qty As Integer = gxUnbox.SelectedItems.Item(0).GetRow.Cells("Qty").Value

        Dim unboxed = get_Unboxed(partTitle)
        If IsNothing(unboxed) Then Exit Sub
        Dim m As String = InputBox("Please enter how many you want to return for Re-Ordering." & vbCrLf & vbCrLf & "Qty: " & Qty.ToString, "Return Qty", Qty)
        If String.IsNullOrEmpty(m) Then Exit Sub
        ' A cancelled answer, or any answer sInt turns into 0, stops here.
        Dim i As Integer = sInt(m)
        If i = 0 Then Exit Sub
        Dim returnQty As Integer = i
        Dim bFullReturn As Boolean = False
        If unboxed.Qty = i Then bFullReturn = True
        Parts_To_Return.Clear()
        For Each uitem In Order_Items
            If uitem.Part_Title = partTitle AndAlso i > 0 Then
                If i >= uitem.Qty Then
                    Parts_To_Return.Enqueue(uitem)
                    i -= uitem.Qty
                Else
                    Return_Qty(i, uitem)
                    Exit For
                End If
            End If
        Next
        If Parts_To_Return.Count > 0 Then Return_To_Used(Parts_To_Return.Dequeue.AutoNum, False)
        If bFullReturn = False Then unboxed.Qty -= returnQty
        Dim itm As New Unbox__Detail
        itm.DeCompile(unboxed.Compile)
        itm.Qty = returnQty
        itm.Result = "Did Not Arrive"
        itm.Confirmed = True
        itm.Title &= " Returned"
        itm.Unboxed_By = My_Settings.MeMe.ID
        itm.GMT_Stamp = Now.ToUniversalTime
        Unboxed_Items.Add(itm)
        If bFullReturn = True Then Unboxed_Items.Remove(unboxed)
        Save_Unboxed()
    End Sub
    ''' <summary>
    ''' Returns the first row whose title matches exactly, or Nothing.
    ''' </summary>
    Private Function get_Unboxed(ByVal title As String) As Unbox__Detail
        For Each uItm In Unboxed_Items
            If uItm.Title = title Then Return uItm
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Marks the first row with the tagged title as checked by the current user at the current
    ''' time. Result reads "Part Verified" for Qty 1 and "Parts Verified" otherwise, with " to " and
    ''' the vehicle title added when the target is not the order's owner. Target_Owner_Vehicle was
    ''' set in menu__UnBox, which runs before this grid is shown.
    ''' </summary>
    Private Sub menu_unbox__Confirm(ByVal sender As Object, ByVal e As EventArgs)
        Dim title As String = sender.Tag
        For Each uItm In Unboxed_Items
            If uItm.Title = title Then
                uItm.Confirmed = True
                uItm.GMT_Stamp = Now.ToUniversalTime
                uItm.Unboxed_By = My_Settings.MeMe.ID
                uItm.Result = IIf(uItm.Qty = 1, "Part Verified", "Parts Verified")
                If Not Target_Owner_Vehicle.AutoNum = Selected_Order.Owner_ID Then uItm.Result &= " to " & Target_Owner_Vehicle.Title
                Save_Unboxed()
                IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.networkHeader.Confirm_Unbox, IDSS.WCF_Engine.Sections.Accounting, 0, Me.my_page_id, Nothing, {uItm.Part_AutoNum, Target_Owner_Vehicle.AutoNum}, Nothing)
                Exit For
            End If
        Next
    End Sub

    Private Sub Save_Unboxed()
        gxUnbox.Enabled = False
        Dim m As String = ""
        For Each uitm In Unboxed_Items
            m &= uitm.Compile
        Next
        IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.networkHeader.Confirm_Unboxedit, IDSS.WCF_Engine.Sections.Accounting, 0, Me.my_page_id, {m}, {Selected_Order.AutoNum}, Nothing)
    End Sub

#End Region
    Private Sub CompleteOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompleteOrderToolStripMenuItem.Click
        ' Cancel (Button3) is the default, and only Yes sends. Unlike the other requests, this one
        ' passes inv.Selected_MA.AutoNum as its third argument.
        Dim results = MessageBox.Show("Are you sure you want to complete this order?  All listed Parts will ReStock the Inventory" & vbCrLf & vbCrLf & txtPO.Text.Trim, "Complete Order", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
        If results = DialogResult.Yes Then
            IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.networkHeader.Complete_Used_Order, IDSS.WCF_Engine.Sections.Accounting, inv.Selected_MA.AutoNum, Me.my_page_id, Nothing, {Selected_Order.AutoNum}, Nothing)
            ' Stays disabled while the request is pending; the reply either closes the form or
            ' re-enables it.
            CompleteOrderToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The button's text serves as the mode: "Unbox" means the part grid is showing. The menu
    ''' offers the vehicles the order's items were used on, as a single entry when there is one
    ''' distinct Vehicle_ID and as a submenu otherwise. It also offers every vehicle in
    ''' Selected_Vehicles under "Unbox for other".
    ''' </summary>
    Private Sub buttUnBox_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttUnBox.MouseUp
        If buttUnBox.Text = "Unbox" Then
            'change display over to unboxing 
            Dim cm As New ContextMenu
            Dim itms As New List(Of Long)
            For Each str As IDSS.Inventory.Used_Stock_Item In Order_Items
                If Not itms.Contains(str.Vehicle_ID) Then itms.Add(str.Vehicle_ID)
            Next
            Dim v As IDSS.Vehicles.Vehicle_Details
            If itms.Count = 1 Then
                v = inv.get_Vehicle(itms(0))
                ' If that single vehicle is not found in inv, no menu appears at all; in the
                ' submenu, unknown vehicles are simply left out.
                If IsNothing(v) Then Exit Sub
                cm.MenuItems.Add("Unbox for this Vehicle: " & v.Title, AddressOf menu__UnBox).Tag = v
            Else
                Dim unbox_one = New MenuItem("Unbox for this Vehicle")
                For Each str As Long In itms
                    v = inv.get_Vehicle(str)
                    If IsNothing(v) Then Continue For
                    unbox_one.MenuItems.Add(v.Title, AddressOf menu__UnBox).Tag = v
                Next
                cm.MenuItems.Add(unbox_one)
            End If
            cm.MenuItems.Add("-")
            Dim unbox_two = New MenuItem("Unbox for other")


            For Each v In Selected_Vehicles
                unbox_two.MenuItems.Add(v.Title, AddressOf menu__UnBox).Tag = v
            Next
            cm.MenuItems.Add(unbox_two)
            cm.Show(CType(sender, Control), e.Location)
        Else
            'change display over to Part Listing
            Me.Text = Selected_Order.Order_PO
            Me.buttUnBox.Text = "Unbox"
            gxUnbox.Visible = False
            gx.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The vehicle the parts are being unboxed to; menu_unbox__Confirm reads it.
    ''' </summary>
    Private Target_Owner_Vehicle As IDSS.Vehicles.Vehicle_Details
    ''' <summary>
    ''' Switches to the unboxing grid and asks the server for the saved unboxing block. buttUnBox
    ''' stays disabled until the reply fills Unboxed_Items, and the text "Detail Page" makes the
    ''' next press switch back.
    ''' </summary>
    Private Sub menu__UnBox(ByVal sender As Object, ByVal e As EventArgs)
        Target_Owner_Vehicle = CType(sender.Tag, IDSS.Vehicles.Vehicle_Details)
        buttUnBox.Enabled = False
        IDSS.WCF_Engine.SendData(IDSS.WCF_Engine.networkHeader.Request_unBoxing, IDSS.WCF_Engine.Sections.Accounting, 0, my_page_id, Nothing, {Selected_Order.AutoNum}, Nothing)
        gxUnbox.Visible = True
        gx.Visible = False
        buttUnBox.Text = "Detail Page"
        Me.Text = Selected_Order.Order_PO & ": Unboxing to " & Target_Owner_Vehicle.Title
    End Sub


#Region "Export"

    Private Sub CurrentListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CurrentListToolStripMenuItem.Click
        ' Exports the part grid as it stands, named with the PO and the owner.
        IDSS.Export_PHASEOUT.v2(gx, Selected_Order.Order_PO & " " & txtOwner.Text, "", "", False, False, False, False)

    End Sub

    Private Sub ConsolidatedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsolidatedToolStripMenuItem.Click
        'build a table to store consolidated data
        Dim gxC = New Janus.Windows.GridEX.GridEX
        gxC.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxC.RootTable.Columns.Add("Part")
        gxC.RootTable.Columns.Add("SKU")
        gxC.RootTable.Columns.Add("Qty")

        Dim cList As New List(Of IDSS.Inventory.Used_Stock_Item)
        Dim tList As New List(Of String)
        For Each itm In Order_Items
            If tList.Contains(itm.Part_Title) Then
                For Each x In cList
                    If x.Part_Title = itm.Part_Title Then
                        x.Qty += itm.Qty
                        If x.SKU = itm.SKU Then
                            Exit For
                        Else
                            x.SKU = ""
                            Exit For
                        End If
                    Else
                        Continue For
                    End If
                Next
            Else
                tList.Add(itm.Part_Title)
                Dim itmCopy As New IDSS.Inventory.Used_Stock_Item
                itmCopy.DeCompile(itm.Compile)
                cList.Add(itmCopy)
            End If
        Next

        For Each x In cList
            If x.SKU = "" Then
                Dim ms = inv.get_Part(x.Part_Title)
                If Not IsNothing(ms) Then x.SKU = ms.SKU
            End If
        Next
        ' Rows are sorted by part title before they are added.
        cList.Sort(Function(x, y) x.Part_Title.CompareTo(y.Part_Title))
        gxC.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        For Each c In cList
            Dim r = gxC.AddItem
            r.BeginEdit()
            r.Cells("Part").Value = c.Part_Title
            r.Cells("SKU").Value = c.SKU
            r.Cells("Qty").Value = c.Qty
            r.EndEdit()
        Next
        IDSS.Export_PHASEOUT.v2(gxC, Selected_Order.Order_PO & " " & txtOwner.Text, "", "", False, False, False, False)
        mod_General.DoEvents()
        gxC.Dispose()
    End Sub
#End Region
End Class
