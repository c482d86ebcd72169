Public Class frm_Inv_Bulk_Transfer

    ''' <summary>
    ''' Master account whose AutoNum is sent with every 4410 request.
    ''' </summary>
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail

    Private Active_Parts__Filter As String = ""      'current search word
    ''' <summary>
    ''' MFG_List, Part_Type_List and Color_List take the caller's list objects directly, not copies.
    ''' </summary>
    Private MFG_List As New List(Of String)
    Private Part_Type_List As New List(Of String)
    Private Color_List As New List(Of Integer)
    ''' <summary>
    ''' Form-side parts, each a new object built from a caller part; grid row IDs are matched
    ''' against their AutoNum.
    ''' </summary>
    Private Active_Parts As New List(Of IDSS.Inventory.Inv_Item__Detail)

    ''' <summary>
    ''' Form-side vehicles, each built from a caller vehicle's main and parts data; stock counts
    ''' changed by transfers live here.
    ''' </summary>
    Private Vehicle_List As New List(Of IDSS.Vehicles.Vehicle_Details)

    ''' <summary>
    ''' Pricing group whose AutoNum is the first long sent with each 4410 request.
    ''' </summary>
    Private Selected_Pricing_Group As IDSS.Pricing.Pricing_Group__Detail = Nothing

    Private Part_Groups As New List(Of IDSS.Inventory.Part_Group__Detail)

    ''' <summary>
    ''' Vehicles picked in cmbVehA and cmbVehB; staged moves run between these two.
    ''' </summary>
    Private Selected_Vehicle_A As IDSS.Vehicles.Vehicle_Details = Nothing
    Private Selected_Vehicle_B As IDSS.Vehicles.Vehicle_Details = Nothing

    ''' <summary>
    ''' Taken from the myPageID argument.
    ''' </summary>
    Private parent_page_ID As Long    'ID of parent form requesting this form to open
    ''' <summary>
    ''' Tags requests sent from this form, so Connection__Response only acts on replies carrying
    ''' this ID.
    ''' </summary>
    Public my_page_id As Long = IDSS.Misc.Get_Special_ID()

    Private Selected_Part_Group As IDSS.Inventory.Part_Group__Detail

    ''' <summary>
    ''' Kept from the constructor's Owner_Titlesx argument; the code shown does not read it.
    ''' </summary>
    Private Owner_Titles As New List(Of String) 'In order to be able to recall the group that the part was selected in.

    Public Sub New(Selected_Part_Groupx As IDSS.Inventory.Part_Group__Detail, ByRef Owner_Titlesx As List(Of String), ByRef Selected_MAx As IDSS.Master_Account.Master_Account__Detail _
                   , ByRef Selected_Pricing_Groupx As IDSS.Pricing.Pricing_Group__Detail _
                   , ByRef Part_Groupsx As List(Of IDSS.Inventory.Part_Group__Detail), ByRef myPageID As Long _
                   , ByRef MFG_Listx As List(Of String), ByRef Part_Type_Listx As List(Of String) _
                   , ByRef Active_Partsx As List(Of IDSS.Inventory.Inv_Item__Detail), ByRef Color_Listx As List(Of Integer) _
                   , ByRef Selected_Vehiclesx As List(Of IDSS.Vehicles.Vehicle_Details))
        ' This call is required by the designer.
        InitializeComponent()

        ' These lists are taken as the caller's own objects.
        Me.MFG_List = MFG_Listx
        Me.Part_Type_List = Part_Type_Listx

        ' Each part is rebuilt as a new object from its Compile output rather than added by
        ' reference.
        For Each part In Active_Partsx
            Dim t As New IDSS.Inventory.Inv_Item__Detail
            t.DeCompile(part.Compile)
            Active_Parts.Add(t)
        Next
        Me.Color_List = Color_Listx

        ' Each vehicle is rebuilt from both its main data and its parts data, so the new object
        ' also carries stock items that get_Stock_Item can find.
        For Each v In Selected_Vehiclesx
            Dim t As New IDSS.Vehicles.Vehicle_Details
            t.DeCompile(v.Compile)
            t.DeCompile__Parts(v.Compile__Parts)
            Vehicle_List.Add(t)
        Next

        Me.parent_page_ID = myPageID

        Me.Part_Groups = Part_Groupsx
        Me.Selected_Pricing_Group = Selected_Pricing_Groupx
        Me.Selected_MA = Selected_MAx
        Me.Owner_Titles = Owner_Titlesx

        Me.Selected_Part_Group = Selected_Part_Groupx
        ' A group with ID -1 counts as no group, so the lists start without a group filter.
        If IsNothing(Selected_Part_Group) = False AndAlso Selected_Part_Group.ID = -1 Then
            Selected_Part_Group = Nothing
        End If

        ' Applies the shared default font to this form and its controls.
        IDSS.Core.setDefault_Font(Me)
    End Sub

    Private Sub frm_Inv_Bulk_Transfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each v In Vehicle_List
            cmbVehA.Items.Add(v.Title)
            cmbVehB.Items.Add(v.Title)
        Next
        ' A blank first entry lets the user clear the group filter: its text matches no group
        ' title (unless a group's title is empty), so the group handler sets the group to Nothing.
        cmbGroupA.Items.Add("")
        cmbGroupB.Items.Add("")
        For Each pg In Part_Groups
            cmbGroupA.Items.Add(pg.Title)
            cmbGroupB.Items.Add(pg.Title)
        Next
        ' Setting the combo text may already raise SelectedIndexChanged; GroupA and GroupB are
        ' then also set directly so the filter holds even if the text did not match an item.
        If IsNothing(Selected_Part_Group) = False Then
            cmbGroupA.Text = Selected_Part_Group.Title
            cmbGroupB.Text = Selected_Part_Group.Title

            GroupA = Selected_Part_Group
            GroupB = Selected_Part_Group
        End If
        'Inventory List
        gxA.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden ID column holds the part's AutoNum, which gxA_MouseUp uses to find the part
        ' in Active_Parts.
        gxA.RootTable.Columns.Add("ID").Visible = False
        gxA.RootTable.Columns.Add("Title").Caption = "Part Title"
        gxA.RootTable.Columns.Add("Qty").FormatString = "0.00;-0.00; "

        gxB.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxB.RootTable.Columns.Add("ID").Visible = False
        gxB.RootTable.Columns.Add("Title")
        gxB.RootTable.Columns.Add("Qty").FormatString = "0.00;-0.00; "

        gxTrans.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' XID is this row's own ID; it is sent with the request and read back from r.l(3) in the
        ' response, so the matching row can be removed.
        gxTrans.RootTable.Columns.Add("XID").Visible = False      'ID for this transfer
        ' V1ID, V2ID and PID hold the source vehicle, target vehicle and part AutoNums, which the
        ' undo, reset and merge logic compare against.
        gxTrans.RootTable.Columns.Add("V1ID").Visible = False
        gxTrans.RootTable.Columns.Add("V2ID").Visible = False
        gxTrans.RootTable.Columns.Add("PID").Visible = False
        gxTrans.RootTable.Columns.Add("From")
        gxTrans.RootTable.Columns.Add("Part")
        gxTrans.RootTable.Columns.Add("Qty").FormatString = "0.00;-0.00; "
        gxTrans.RootTable.Columns.Add("To")


        ' Subscribes to the shared response event; FormClosing removes the handler again.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        gxA.RootTable.RowFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Left}
        gxA.BackColor = Color_Left

        gxB.RootTable.RowFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Right}
        gxB.BackColor = Color_Right
    End Sub

    Private Sub frm_Inv_Bulk_Transfer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response


    End Sub


    '---------------------------------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------   WCF CONNECTIONS   -------------------------------------------------------------------
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub Connection__Response(ByVal r As IDSS.WCF_Engine.Request_Details)
        ' Replies for other pages are ignored; a matching reply is marshalled to the UI thread
        ' with Invoke, and any exception thrown there is caught and dropped.
        If r.Page_ID = my_page_id Then
            Try
                Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(ByVal r As IDSS.WCF_Engine.Request_Details) ' Response from dispatched request
        Select Case r.header
            Case 4410 'transfer
                ' The fourth long of the reply is matched with the row's XID, because XID was sent
                ' as the fourth long.
                Dim ID = r.l(3)

                For Each row In gxTrans.GetRows
                    If row.Cells("XID").Value = ID Then
                        row.Delete()
                        Exit For
                    End If
                Next
                ' The form closes only when every pending row has had its reply.
                If gxTrans.RowCount = 0 Then Me.Close()

        End Select

    End Sub


    Private Sub cmbVehA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVehA.SelectedIndexChanged
        ' Acts only when the user is working in the combo, so setting its Text in code (as
        ' cmbVehB's handler does) does not re-run this.
        If cmbVehA.Focused Then
            For Each v In Vehicle_List
                If v.Title = cmbVehA.Text Then
                    Selected_Vehicle_A = v
                    v.setImage(pbVeh1Pic, Me)

                    Dim oldB = cmbVehB.Text
                    ' Rebuilds the B list without vehicle A, so both sides cannot be the same
                    ' vehicle, then puts back B's previous text.
                    cmbVehB.Items.Clear()
                    For Each v2 In Vehicle_List
                        If v2.AutoNum <> v.AutoNum Then
                            cmbVehB.Items.Add(v2.Title)
                        End If
                    Next
                    cmbVehB.Text = oldB

                    Refresh_List_A()
                    Exit For
                End If
            Next
        End If

    End Sub
    Private Sub cmbVehB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVehB.SelectedIndexChanged
        ' Mirrors the A handler: acts only on user changes and removes vehicle B from the A list.
        If cmbVehB.Focused Then
            For Each v In Vehicle_List
                If v.Title = cmbVehB.Text Then
                    Selected_Vehicle_B = v
                    v.setImage(pbVeh2Pic, Me)

                    Dim oldA = cmbVehA.Text
                    cmbVehA.Items.Clear()
                    For Each v1 In Vehicle_List
                        If v1.AutoNum <> v.AutoNum Then
                            cmbVehA.Items.Add(v1.Title)
                        End If
                    Next
                    cmbVehA.Text = oldA

                    Refresh_List_B()
                    Exit For
                End If
            Next
        End If
    End Sub


    Private Sub Refresh_List_A()
        ' Does nothing until a vehicle is picked for that side.
        If IsNothing(Selected_Vehicle_A) = False Then
            Refresh_List(gxA, Selected_Vehicle_A, txtSearchA.Text, GroupA)
        End If
    End Sub
    Private Sub Refresh_List_B()
        If IsNothing(Selected_Vehicle_B) = False Then
            Refresh_List(gxB, Selected_Vehicle_B, txtSearchB.Text, GroupB)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds a grid from Active_Parts, keeping a part only if it passes the search text and the
    ''' group filter and the vehicle holds a stock item for its title with a nonzero count (negative
    ''' counts also show).
    ''' </summary>
    Private Sub Refresh_List(ByRef gx As Janus.Windows.GridEX.GridEX, v As IDSS.Vehicles.Vehicle_Details, searchTerm As String, partGroup As IDSS.Inventory.Part_Group__Detail)
        gx.ClearItems()

        ' showAll is worked out before trimming; a search of only spaces becomes "" after Trim,
        ' and Contains("") is true, so every part still passes.
        Dim showAll As Boolean = String.IsNullOrEmpty(searchTerm)
        searchTerm = searchTerm.ToUpper.Trim

        Dim addByGroup As Boolean = IsNothing(partGroup) = False
        For Each p In Active_Parts
            If showAll = False AndAlso p.Part_Title.ToUpper.Contains(searchTerm) = False Then Continue For

            ' A part belongs to a group when its Tracking_Groups text, with a "*" put in front,
            ' contains "*ID*", so group 2 does not match "12*".
            If addByGroup AndAlso ("*" & p.Tracking_Groups).Contains("*" & partGroup.ID & "*") = False Then Continue For

            ' Stock is looked up by part title, not by AutoNum.
            Dim stock As IDSS.Inventory.Stock_Item = v.get_Stock_Item(p.Part_Title)

            If IsNothing(stock) = False AndAlso stock.Stock_Count <> 0 Then     '-----------------------Ensures only parts with stock are shown.
                Dim r = gx.AddItem
                r.BeginEdit()
                r.Cells("ID").Value = p.AutoNum

                r.Cells("Title").Value = p.Part_Title
                r.Cells("Qty").Value = stock.Stock_Count      'Return the stock_qty

                r.EndEdit()
            End If   '----------------------------------------------------------------------------------------

        Next
        ' Resizes columns to fit the rebuilt rows.
        gx.AutoSizeColumns()

    End Sub


    '----------------------------------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------SEARCH/FILTER-------------------------------------------

    Private Sub cmbGroupA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroupA.SelectedIndexChanged
        ' Reset first so that a text matching no group title clears the filter.
        GroupA = Nothing
        For Each pg In Part_Groups
            If pg.Title = cmbGroupA.Text Then
                GroupA = pg
                Exit For
            End If
        Next
        Refresh_List_A()
    End Sub
    Private Sub cmbGroupB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGroupB.SelectedIndexChanged
        GroupB = Nothing
        For Each pg In Part_Groups
            If pg.Title = cmbGroupB.Text Then
                GroupB = pg
                Exit For
            End If
        Next
        Refresh_List_B()
    End Sub

    Private Sub txtSearchA_TextChanged(sender As Object, e As EventArgs) Handles txtSearchA.TextChanged
        Refresh_List_A()
    End Sub
    Private Sub txtSearchB_TextChanged(sender As Object, e As EventArgs) Handles txtSearchB.TextChanged
        Refresh_List_B()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    '------------TRANSFER-----------------------

    Private Sub hscrollTrans_Scroll(sender As Object, e As ScrollEventArgs) Handles hscrollTrans.Scroll
        ' Moves focus to the scrollbar so the quantity text boxes, whose handlers act only when
        ' focused, ignore the text that Refresh_Transfer_Qty writes into them.
        hscrollTrans.Select()

        Refresh_Transfer_Qty()
    End Sub
    Private Sub hscrollTrans_ValueChanged(sender As Object, e As EventArgs) Handles hscrollTrans.ValueChanged
        Refresh_Transfer_Qty()
    End Sub
    ''' <summary>
    ''' Shows the stock each side would have after the shift. Positive moves from A to B, negative
    ''' from B to A; e.g. A 5, B 3, shift -2 gives 7.00 and 1.00 with "2 transfering to" A's title.
    ''' The shift is stored in Transfer_Amt, and a zero shift disables confirm.
    ''' </summary>
    Private Sub Refresh_Transfer_Qty()
        Dim shift As Decimal = hscrollTrans.Value

        txtTran_Part1.Text = (Transfer_Source_Stock - shift).ToString("###0.00")
        txtTran_Part2.Text = (Transfer_Target_Stock + shift).ToString("###0.00")

        If shift = 0 Then
            lblTran_Shift.Text = ""
            buttTrans_Confirm.Enabled = False
        ElseIf shift > 0 Then
            lblTran_Shift.Text = shift & " transfering to " & Selected_Vehicle_B.Title
            buttTrans_Confirm.Enabled = True
        ElseIf shift < 0 Then
            lblTran_Shift.Text = (shift * -1) & " transfering to " & Selected_Vehicle_A.Title
            buttTrans_Confirm.Enabled = True
        End If
        Transfer_Amt = shift
    End Sub

    ''' <summary>
    ''' Sets up the transfer controls for Selected_Item. Both vehicles must be picked; with no part
    ''' the controls are disabled.
    ''' </summary>
    Private Sub Start_Transfer()
        If IsNothing(Selected_Vehicle_B) OrElse IsNothing(Selected_Vehicle_A) Then Exit Sub
        If IsNothing(Selected_Item) Then
            buttTrans_Confirm.Enabled = False
            hscrollTrans.Enabled = False
            buttTrans_Confirm.Enabled = False
            lblPartTitle.Text = "No Selected Part"
            Exit Sub
        Else
            buttTrans_Confirm.Enabled = True
            hscrollTrans.Enabled = True
            lblPartTitle.Text = Selected_Item.Part_Title
        End If

        Dim stock As IDSS.Inventory.Stock_Item

        stock = Selected_Vehicle_A.get_Stock_Item(Selected_Item.Part_Title)
        If IsNothing(stock) Then
            Transfer_Source_Stock = 0
        Else
            Transfer_Source_Stock = stock.Stock_Count
        End If
        ' Negative counts are treated as 0 so the scrollbar range below never runs past zero on
        ' either side.
        If Transfer_Source_Stock < 0 Then Transfer_Source_Stock = 0

        stock = Selected_Vehicle_B.get_Stock_Item(Selected_Item.Part_Title)
        If IsNothing(stock) Then
            Transfer_Target_Stock = 0
        Else
            Transfer_Target_Stock = stock.Stock_Count
        End If
        If Transfer_Target_Stock < 0 Then Transfer_Target_Stock = 0

        ' Value is set to 0 before the range changes; 0 lies in both the old and the new range
        ' because Minimum is never above 0 and Maximum never below it. E.g. A 5, B 3 gives range
        ' -3 to 5.
        hscrollTrans.Value = 0
        hscrollTrans.Minimum = CInt(Transfer_Target_Stock * -1)
        hscrollTrans.Maximum = CInt(Transfer_Source_Stock)

        ' Shows the zero shift, which also disables confirm until the user moves the bar.
        Refresh_Transfer_Qty()
    End Sub


    ''' <summary>
    ''' Handles clicks on both part grids; the hidden ID cell holds the part AutoNum.
    ''' </summary>
    Private Sub gxA_MouseUp(sender As Janus.Windows.GridEX.GridEX, e As MouseEventArgs) Handles gxA.MouseUp, gxB.MouseUp
        If sender.SelectedItems.Count = 0 Then Exit Sub
        Dim id As Long = sender.SelectedItems(0).GetRow.Cells("ID").Value

        Selected_Item = Nothing
        For Each p In Active_Parts
            If p.AutoNum = id Then
                Selected_Item = p
                Exit For
            End If
        Next
        Start_Transfer()
        Refresh_Undo()
    End Sub


    ''' <summary>
    ''' Enables Undo only when a pending row exists for the selected part between the current two
    ''' vehicles, in either direction.
    ''' </summary>
    Private Sub Refresh_Undo()
        buttUndo.Enabled = False
        For Each r In gxTrans.GetRows
            If r.Cells("PID").Value <> Selected_Item.AutoNum Then Continue For

            If r.Cells("V1ID").Value = Selected_Vehicle_A.AutoNum AndAlso r.Cells("V2ID").Value = Selected_Vehicle_B.AutoNum Then
                buttUndo.Enabled = True
                Exit Sub
            ElseIf r.Cells("V1ID").Value = Selected_Vehicle_B.AutoNum AndAlso r.Cells("V2ID").Value = Selected_Vehicle_A.AutoNum Then
                buttUndo.Enabled = True
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Merges the current shift into the pending row for this part and vehicle pair, or adds a new
    ''' row, then updates both vehicles' counts.
    ''' </summary>
    Private Sub buttTrans_Confirm_Click(sender As Object, e As EventArgs) Handles buttTrans_Confirm.Click
        If IsNothing(Selected_Item) Then Exit Sub

        ' Vehicle A is locked once a shift is staged; buttReset unlocks it.
        cmbVehA.Enabled = False

        For Each row In gxTrans.GetRows
            If row.Cells("PID").Value <> Selected_Item.AutoNum Then Continue For

            If row.Cells("V1ID").Value = Selected_Vehicle_A.AutoNum AndAlso row.Cells("V2ID").Value = Selected_Vehicle_B.AutoNum Then
                ' Row runs A to B with a positive qty. E.g. qty 3 and shift -5 gives -2, so the
                ' row flips to B to A with qty 2; a total of 0 removes the row.
                If row.Cells("Qty").Value + Transfer_Amt = 0 Then
                    row.Delete()
                ElseIf row.Cells("Qty").Value + Transfer_Amt < 0 Then
                    row.BeginEdit()
                    row.Cells("Qty").Value = (row.Cells("Qty").Value + Transfer_Amt) * -1
                    row.Cells("V1ID").Value = Selected_Vehicle_B.AutoNum
                    row.Cells("V2ID").Value = Selected_Vehicle_A.AutoNum
                    row.Cells("From").Value = Selected_Vehicle_B.Title
                    row.Cells("To").Value = Selected_Vehicle_A.Title
                    row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Left}
                    row.EndEdit()
                Else
                    row.BeginEdit()
                    row.Cells("Qty").Value += Transfer_Amt
                    row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Right}
                    row.EndEdit()
                End If
                GoTo hasbeentransfered
            ElseIf row.Cells("V1ID").Value = Selected_Vehicle_B.AutoNum AndAlso row.Cells("V2ID").Value = Selected_Vehicle_A.AutoNum Then
                ' Row runs B to A, so the shift is negated before merging. E.g. qty 4 and shift 1
                ' (A to B) gives 3, kept as B to A.
                If row.Cells("Qty").Value + Transfer_Amt * -1 = 0 Then
                    row.Delete()
                ElseIf row.Cells("Qty").Value + Transfer_Amt * -1 < 0 Then
                    row.BeginEdit()
                    row.Cells("Qty").Value = (row.Cells("Qty").Value + Transfer_Amt * -1) * -1
                    row.Cells("V1ID").Value = Selected_Vehicle_A.AutoNum
                    row.Cells("V2ID").Value = Selected_Vehicle_B.AutoNum
                    row.Cells("From").Value = Selected_Vehicle_A.Title
                    row.Cells("To").Value = Selected_Vehicle_B.Title
                    row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Right}
                    row.EndEdit()
                Else
                    row.BeginEdit()
                    row.Cells("Qty").Value += Transfer_Amt * -1
                    row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Left}
                    row.EndEdit()
                End If
                GoTo hasbeentransfered
            End If
        Next

        ' No row exists for this part and pair; the stored qty is always positive, and the
        ' direction comes from the sign of the shift.
        Dim newRow = gxTrans.AddItem
        newRow.BeginEdit()
        If Transfer_Amt > 0 Then
            newRow.Cells("V1ID").Value = Selected_Vehicle_A.AutoNum
            newRow.Cells("V2ID").Value = Selected_Vehicle_B.AutoNum
            newRow.Cells("From").Value = Selected_Vehicle_A.Title
            newRow.Cells("To").Value = Selected_Vehicle_B.Title
            newRow.Cells("Qty").Value = Transfer_Amt
        Else
            newRow.Cells("V1ID").Value = Selected_Vehicle_B.AutoNum
            newRow.Cells("V2ID").Value = Selected_Vehicle_A.AutoNum
            newRow.Cells("From").Value = Selected_Vehicle_B.Title
            newRow.Cells("To").Value = Selected_Vehicle_A.Title
            newRow.Cells("Qty").Value = Transfer_Amt * -1
        End If
        ' A fresh special ID lets the 4410 response pick out this row.
        newRow.Cells("XID").Value = IDSS.Misc.Get_Special_ID()
        newRow.Cells("PID").Value = Selected_Item.AutoNum
        newRow.Cells("Part").Value = Selected_Item.Part_Title
        newRow.EndEdit()


hasbeentransfered:

        'Update stock_qty
        Dim stock As IDSS.Inventory.Stock_Item
        ' A loses Transfer_Amt and B gains it; both branches equal a signed subtract or add.
        stock = Selected_Vehicle_A.get_Stock_Item(Selected_Item.Part_Title)
        If IsNothing(stock) Then
            ' A has no stock item only when its source stock was 0, so Transfer_Amt is at most 0
            ' and the new count, -Transfer_Amt, is not negative.
            Selected_Vehicle_A.create_Stock_Item(Selected_Item.Part_Title, Transfer_Amt * -1, "")
        ElseIf Transfer_Amt > 0 Then
            stock.Stock_Count -= Transfer_Amt
        Else
            stock.Stock_Count += (Transfer_Amt * -1)
        End If


        stock = Selected_Vehicle_B.get_Stock_Item(Selected_Item.Part_Title)
        If IsNothing(stock) Then
            ' Likewise B's target stock was 0 here, so Transfer_Amt is at least 0.
            Selected_Vehicle_B.create_Stock_Item(Selected_Item.Part_Title, Transfer_Amt, "")
        ElseIf Transfer_Amt > 0 Then
            stock.Stock_Count += Transfer_Amt
        Else
            stock.Stock_Count -= (Transfer_Amt * -1)
        End If


        gxTrans.AutoSizeColumns()

        ' Rebuilds both grids with the new counts, resets the scrollbar for the same part and
        ' updates Undo.
        Refresh_List_A()
        Refresh_List_B()
        Start_Transfer()
        Refresh_Undo()

    End Sub

    ''' <summary>
    ''' Selecting a pending row picks its part (PID) for the transfer controls and enables Undo.
    ''' </summary>
    Private Sub gxTrans_MouseUp(sender As Object, e As MouseEventArgs) Handles gxTrans.MouseUp
        If gxTrans.SelectedItems.Count = 0 Then Exit Sub
        Dim id As Long = gxTrans.SelectedItems(0).GetRow.Cells("PID").Value

        Selected_Item = Nothing
        buttUndo.Enabled = False
        For Each p In Active_Parts
            If p.AutoNum = id Then
                Selected_Item = p
                Exit For
            End If
        Next
        buttUndo.Enabled = True 'can only enable the undo button with a part from the transfer list is selected.

        Start_Transfer()
    End Sub

    ''' <summary>
    ''' Puts back the stock of the pending row for the selected part and current pair, whatever its
    ''' direction, then deletes the row.
    ''' </summary>
    Private Sub buttUndo_Click(sender As Object, e As EventArgs) Handles buttUndo.Click
        buttUndo.Enabled = False
        For Each row In gxTrans.GetRows
            If row.Cells("PID").Value <> Selected_Item.AutoNum Then Continue For

            If row.Cells("V1ID").Value = Selected_Vehicle_A.AutoNum AndAlso row.Cells("V2ID").Value = Selected_Vehicle_B.AutoNum Then
                ' The row runs A to B, so A gets its qty back and B loses it.
                Selected_Vehicle_A.get_Stock_Item(Selected_Item.Part_Title).Stock_Count += row.Cells("Qty").Value
                Selected_Vehicle_B.get_Stock_Item(Selected_Item.Part_Title).Stock_Count -= row.Cells("Qty").Value
                row.Delete()
                Exit For
            ElseIf row.Cells("V1ID").Value = Selected_Vehicle_B.AutoNum AndAlso row.Cells("V2ID").Value = Selected_Vehicle_A.AutoNum Then
                Selected_Vehicle_A.get_Stock_Item(Selected_Item.Part_Title).Stock_Count -= row.Cells("Qty").Value
                Selected_Vehicle_B.get_Stock_Item(Selected_Item.Part_Title).Stock_Count += row.Cells("Qty").Value
                row.Delete()
                Exit For
            End If
        Next

        Refresh_List_A()
        Refresh_List_B()

        Start_Transfer()
    End Sub

    ''' <summary>
    ''' Turns the grids and the final confirm button on or off together while rows are sent.
    ''' </summary>
    Private Sub Enable_Screen(Enable As Boolean)
        gxA.Enabled = Enable
        gxB.Enabled = Enable
        gxTrans.Enabled = Enable
        buttConfirmTransfer.Enabled = Enable
    End Sub
    ''' <summary>
    ''' Sends one 4410 request per pending row. If a row's vehicle or stock item is not found, the
    ''' screen is re-enabled, the button shows "Failed" and the loop stops; rows already sent are
    ''' not taken back.
    ''' </summary>
    Private Sub buttConfirmTransfer_Click(sender As Object, e As EventArgs) Handles buttConfirmTransfer.Click
        Enable_Screen(False)
        For Each row In gxTrans.GetRows
            Dim v1 As IDSS.Vehicles.Vehicle_Details = Nothing
            Dim v2 As IDSS.Vehicles.Vehicle_Details = Nothing
            For Each vd In Vehicle_List
                If vd.AutoNum = row.Cells("V1ID").Value Then v1 = vd : Exit For
            Next
            If IsNothing(v1) Then
                Enable_Screen(True)
                buttConfirmTransfer.Text = "Failed"
                Exit Sub
            End If

            For Each vd In Vehicle_List
                If vd.AutoNum = row.Cells("V2ID").Value Then v2 = vd : Exit For
            Next
            If IsNothing(v2) Then
                Enable_Screen(True)
                buttConfirmTransfer.Text = "Failed"
                Exit Sub
            End If


            Dim Item_1 As IDSS.Inventory.Stock_Item = v1.get_Stock_Item(row.Cells("Part").Value)
            Dim Item_2 As IDSS.Inventory.Stock_Item = v2.get_Stock_Item(row.Cells("Part").Value)

            If IsNothing(Item_1) Or IsNothing(Item_2) Then
                Enable_Screen(True)
                buttConfirmTransfer.Text = "Failed"
                Exit Sub
            End If

            ' Each entry holds only the vehicle AutoNum and the row's stock item, which already
            ' has the staged count.
            Dim x1 As New IDSS.Vehicles.Vehicle_Details : x1.AutoNum = v1.AutoNum
            x1.Item_Stock.Add(Item_1)
            Transfered_List.Add(x1) 'adds the current quantity of 'Item_1' into the 'Transfered_List'.

            Dim x2 As New IDSS.Vehicles.Vehicle_Details : x2.AutoNum = v2.AutoNum
            x2.Item_Stock.Add(Item_2)
            Transfered_List.Add(x2) 'adds the current quantity of 'Item_2' into the 'Transfered_List'.

            ' Strings carry the part title and both vehicles' counts after the move; longs carry
            ' the pricing group, V1ID, V2ID and XID, and the response reads XID back as r.l(3).
            IDSS.WCF_Engine.SendData(4410, IDSS.WCF_Engine.Sections.Accounting, Selected_MA.AutoNum, my_page_id _
                               , {CStr(row.Cells("Part").Value), Item_1.Stock_Count.ToString, Item_2.Stock_Count.ToString} _
                               , {Selected_Pricing_Group.AutoNum, row.Cells("V1ID").Value, row.Cells("V2ID").Value, row.Cells("XID").Value} _
                               , Nothing)
            '================================================================
            '                             Sending variables to the DB
            '================================================================
            'Part = Track the part being transfered.
            'Item_1.Stock_Count = Keep track of what has been transfered at this specific time.
        Next


        ' Raised once after all rows are sent, before any reply has arrived.
        RaiseEvent Transfered_Items(Transfered_List)
    End Sub

    Private Sub gxB_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxB.FormattingRow
    End Sub

    ''' <summary>
    ''' Reverts every pending row between the current two vehicles, in either direction; rows for
    ''' other vehicle pairs stay.
    ''' </summary>
    Private Sub buttReset_Click(sender As Object, e As EventArgs) Handles buttReset.Click
        cmbVehA.Enabled = True
db_Retry:
        For Each row In gxTrans.GetRows 'used to remove all parts transfered.
            If row.Cells("V1ID").Value = Selected_Vehicle_A.AutoNum AndAlso row.Cells("V2ID").Value = Selected_Vehicle_B.AutoNum Then
                Selected_Vehicle_A.get_Stock_Item(CStr(row.Cells("Part").Value)).Stock_Count += row.Cells("Qty").Value
                Selected_Vehicle_B.get_Stock_Item(CStr(row.Cells("Part").Value)).Stock_Count -= row.Cells("Qty").Value
                row.Delete()
                ' After each deletion the scan starts again from the first row, so rows are never
                ' deleted while GetRows is still being walked.
                GoTo db_Retry
            ElseIf row.Cells("V1ID").Value = Selected_Vehicle_B.AutoNum AndAlso row.Cells("V2ID").Value = Selected_Vehicle_A.AutoNum Then
                Selected_Vehicle_A.get_Stock_Item(CStr(row.Cells("Part").Value)).Stock_Count -= row.Cells("Qty").Value
                Selected_Vehicle_B.get_Stock_Item(CStr(row.Cells("Part").Value)).Stock_Count += row.Cells("Qty").Value
                row.Delete()
                GoTo db_Retry
            End If
        Next

        Refresh_List_A()
        Refresh_List_B()

        Start_Transfer()
    End Sub

    ''' <summary>
    ''' Colours a row by the vehicle it moves into: rows going to A's title get the left colour, all
    ''' others the right one.
    ''' </summary>
    Private Sub gxTrans_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxTrans.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            If e.Row.Cells("To").Value = cmbVehA.Text Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Left}
            Else
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color_Right}
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a typed count for vehicle A into a shift. The value is kept between 0 and source plus
    ''' target, so the shift (source minus typed) stays in the scrollbar range; e.g. source 5,
    ''' target 3, typed 2 gives shift 3.
    ''' </summary>
    Private Sub txtTran_Part1_TextChanged(sender As Object, e As EventArgs) Handles txtTran_Part1.TextChanged
        If txtTran_Part1.Focused Then
            Dim p1, p2 As Decimal

            p1 = sDecimal(txtTran_Part1.Text)
            If p1 < 0 Then p1 = 0
            If p1 > Transfer_Source_Stock + Transfer_Target_Stock Then p1 = Transfer_Source_Stock + Transfer_Target_Stock
            If p1 > Transfer_Source_Stock Then
                p2 = (Transfer_Source_Stock - p1).ToString("###0.00")
            Else
                p2 = (Transfer_Source_Stock - p1).ToString("###0.00")
            End If

            hscrollTrans.Value = CInt(p2)

            Refresh_Transfer_Qty()
        End If
    End Sub
    ''' <summary>
    ''' Same for vehicle B: shift = typed minus target, so with target 3, typed 7 gives shift 4 and
    ''' A shows 1.00.
    ''' </summary>
    Private Sub txtTran_Part2_TextChanged(sender As Object, e As EventArgs) Handles txtTran_Part2.TextChanged
        If txtTran_Part2.Focused Then
            Dim p1, p2 As Decimal

            p1 = sDecimal(txtTran_Part2.Text)
            If p1 < 0 Then p1 = 0
            If p1 > Transfer_Source_Stock + Transfer_Target_Stock Then p1 = Transfer_Source_Stock + Transfer_Target_Stock
            If p1 > Transfer_Target_Stock Then
                p2 = (Transfer_Target_Stock - p1).ToString("###0.00") * -1
            Else
                p2 = (Transfer_Target_Stock - p1).ToString("###0.00") * -1
            End If

            hscrollTrans.Value = CInt(p2)

            Refresh_Transfer_Qty()
        End If
    End Sub

    ''' <summary>
    ''' Current group filters for each grid; Nothing means no group filter.
    ''' </summary>
    Private GroupA As IDSS.Inventory.Part_Group__Detail
    Private GroupB As IDSS.Inventory.Part_Group__Detail

    ''' <summary>
    ''' Stock of the selected part on A and B when the part was picked, never below 0; they set the
    ''' scrollbar range and the quantity boxes.
    ''' </summary>
    Private Transfer_Source_Stock As Decimal = 0
    Private Transfer_Target_Stock As Decimal = 0

    Private Selected_Item As IDSS.Inventory.Inv_Item__Detail = Nothing
    ''' <summary>
    ''' Signed shift from the scrollbar: positive is A to B, negative is B to A.
    ''' </summary>
    Private Transfer_Amt As Decimal = 0

    ''' <summary>
    ''' Grows with two entries per row sent by the final confirm and is passed with
    ''' Transfered_Items.
    ''' </summary>
    Private Transfered_List As New List(Of IDSS.Vehicles.Vehicle_Details)           'Keeps track of the parts that had been transfered.
    Public Event Transfered_Items(transfered_List As List(Of IDSS.Vehicles.Vehicle_Details))

    ''' <summary>
    ''' Left colour marks side A and moves into A; right colour marks side B and moves into B.
    ''' </summary>
    Private Color_Left As Color = Color.LightSteelBlue
    Private Color_Right As Color = Color.PaleGreen

End Class
