''' <summary>
''' Shows a list of stock items in a grid and sends it to the inventory web service. The constructor
''' takes a serialized string and a mode, either used parts or active orders. Load decodes the
''' string into Used_Parts, and in order mode also into Order_List. It sorts the items by Mfg and
''' then Part_Title, records each distinct owner and fills the grid. The menu handlers then
''' re-serialize those lists, grouped by owner and optionally by manufacturer, and post them with an
''' operation code. They raise Saved or Saved_All with the reply and close the form, so they need
''' the lists that Load has built.
''' </summary>
Public Class frm_Inventory__Part_List
    Private Part_Data As String
    Private Used_Parts As List(Of IDSS.Inventory.Used_Stock_Item)
    ''' <summary>
    ''' Filled only in Active_Order mode; it stays Nothing in Used_Parts mode.
    ''' </summary>
    Private Order_List As List(Of IDSS.Inventory.Stock_Order)

    ''' <summary>
    ''' Distinct owner IDs in the order they first appear in the sorted Used_Parts; both export
    ''' handlers group their payload by this list.
    ''' </summary>
    Private Owner_List As New List(Of Long)

    Private Current_List As Part_List_Mgr_Types

    Public Enum Part_List_Mgr_Types
        Used_Parts
        Active_Order
    End Enum

#Region "Event"
    Public Event Saved(ByVal autos As String)
    Public Event Saved_All()
#End Region

    ''' <summary>
    ''' Only stores the raw data and mode; all parsing waits until Load.
    ''' </summary>
    Public Sub New(ByVal data As String, ByVal data_type As Part_List_Mgr_Types)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Part_Data = data

        Current_List = data_type
    End Sub

    Private Sub frm_Inventory__Part_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AutoNum is a hidden column, so each row still carries the item's identifier without
        ' displaying it.
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        Dim col As Janus.Windows.GridEX.GridEXColumn

        col = New Janus.Windows.GridEX.GridEXColumn("AutoNum")
        col.Visible = False
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Part")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Qty")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("SKU")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Mfg")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Owner")
        gx.RootTable.Columns.Add(col)

        ' Created in both modes, because order mode also flattens the parts of every order into
        ' this list.
        Used_Parts = New List(Of IDSS.Inventory.Used_Stock_Item)

        If Current_List = Part_List_Mgr_Types.Used_Parts Then
            Text = "Used Parts"

            ToolStripDropDownButton2.Visible = False

            Dim temp_data As String = Part_Data
            While Not String.IsNullOrEmpty(temp_data)
                Dim item As New IDSS.Inventory.Used_Stock_Item
                item.DeCompile(temp_data)


                ' Records with the same owner and title merge into the first one. For example,
                ' quantities 2 and 3 give one row of 5 that keeps the first record's AutoNum, SKU
                ' and Mfg, and the GoTo skips the Add.
                For Each Li As IDSS.Inventory.Used_Stock_Item In Used_Parts
                    If Li.Owner_ID = item.Owner_ID AndAlso Li.Part_Title = item.Part_Title Then
                        Li.Qty += item.Qty
                        GoTo NE
                    End If
                Next
                Used_Parts.Add(item)
NE:
            End While

            Used_Parts.Sort(Function(x, y) x.Part_Title.CompareTo(y.Part_Title))
            ' Replaces the order from the title-only sort above, since List.Sort is not stable. It
            ' compares Mfg first and then Part_Title, e.g. Acme/Valve, Acme/Wheel, Bolt/Axle.
            Used_Parts.Sort(Function(x, y) If(x.Mfg.CompareTo(y.Mfg) <> 0, x.Mfg.CompareTo(y.Mfg), x.Part_Title.CompareTo(y.Part_Title)))

            For Each tl As IDSS.Inventory.Used_Stock_Item In Used_Parts
                If Not Owner_List.Contains(tl.Owner_ID) Then Owner_List.Add(tl.Owner_ID)
                With gx.AddItem
                    .BeginEdit()
                    .Cells("AutoNum").Value = tl.AutoNum
                    .Cells("Part").Value = tl.Part_Title
                    .Cells("Qty").Value = tl.Qty
                    .Cells("SKU").Value = tl.SKU
                    .Cells("Mfg").Value = tl.Mfg
                    .Cells("Owner").Value = tl.Owner_ID
                    .EndEdit()
                End With
            Next

            gx.AutoSizeColumns()
        Else
            Text = "Active Order"

            ToolStripDropDownButton1.Visible = False

            Order_List = New List(Of IDSS.Inventory.Stock_Order)

            ' The PO column exists only in this mode, which is why the loop below may set
            ' Cells("PO").
            col = New Janus.Windows.GridEX.GridEXColumn("PO")
            gx.RootTable.Columns.Add(col)


            Dim temp_data As String = Part_Data
            While Not String.IsNullOrEmpty(temp_data)
                Dim item As New IDSS.Inventory.Stock_Order
                item.DeCompile(temp_data)

                Order_List.Add(item)

                ' Each order holds its own serialized part list. Every part is tagged with the
                ' order's PO and kept unmerged, so the same part in two orders shows as two rows.
                Dim temp_data2 As String = item.Parts_Ordered
                While Not String.IsNullOrEmpty(temp_data2)
                    Dim stock As New IDSS.Inventory.Used_Stock_Item
                    stock.DeCompile(temp_data2)
                    stock.PO = item.Order_PO

                    Used_Parts.Add(stock)
                End While
            End While

            Used_Parts.Sort(Function(x, y) x.Part_Title.CompareTo(y.Part_Title))
            Used_Parts.Sort(Function(x, y) If(x.Mfg.CompareTo(y.Mfg) <> 0, x.Mfg.CompareTo(y.Mfg), x.Part_Title.CompareTo(y.Part_Title)))

            For Each tl As IDSS.Inventory.Used_Stock_Item In Used_Parts
                If Not Owner_List.Contains(tl.Owner_ID) Then Owner_List.Add(tl.Owner_ID)

                With gx.AddItem
                    .BeginEdit()
                    .Cells("AutoNum").Value = tl.AutoNum
                    .Cells("Part").Value = tl.Part_Title
                    .Cells("Qty").Value = tl.Qty
                    .Cells("SKU").Value = tl.SKU
                    .Cells("Mfg").Value = tl.Mfg
                    .Cells("Owner").Value = tl.Owner_ID
                    .Cells("PO").Value = tl.PO
                    .EndEdit()
                End With
            Next

            gx.AutoSizeColumns()
        End If
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Dim autos As String = ""

        Dim data As String = ""

        ' Each owner block is the ID, "lsbe", the compiled items, "lsbe", the total quantity,
        ' "lsbe" and then "we^c". For example, owner 7 with quantities 2 and 3 becomes
        ' "7lsbe<items>lsbe5lsbewe^c".
        For Each owner_id As Long In Owner_List
            data &= owner_id.ToString & "lsbe"

            Dim cnt As Integer = 0

            For Each row_item As IDSS.Inventory.Used_Stock_Item In Used_Parts
                If row_item.Owner_ID = owner_id Then
                    autos &= row_item.AutoNum & "*"
                    cnt += row_item.Qty

                    data &= row_item.Compile()
                End If
            Next

            data &= "lsbe"
            data &= cnt & "lsbe"
            data &= "we^c"
        Next

        autos = ""
        ' Posts the payload with operation code 400. The reply bytes are decoded as UTF-8, handed
        ' to Saved listeners, and then the form closes.
        Dim returned_data As Byte() = My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("YOUR_SERVICE_KEY", 400, data, autos, "", "")

        RaiseEvent Saved(System.Text.Encoding.UTF8.GetString(returned_data))

        Close()
    End Sub

    Private Sub GeneratePOByMfgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneratePOByMfgToolStripMenuItem.Click
        Dim autos As String = ""

        ' Collects the distinct manufacturers in sorted order, because Used_Parts is already
        ' sorted by Mfg.
        Dim mfg_list As New List(Of String)

        For Each row_item As IDSS.Inventory.Used_Stock_Item In Used_Parts
            If Not mfg_list.Contains(row_item.Mfg) Then
                mfg_list.Add(row_item.Mfg)
            End If
        Next

        Dim data As String = ""

        ' Inside each owner, every manufacturer gets a block: mfg, "yx_~", items, "yx_~", count,
        ' "yx_~" and "we^c". The owner block ends with "y*4e". A manufacturer with no parts for
        ' that owner still gets a block with count 0.
        For Each owner_id As Long In Owner_List
            data &= owner_id.ToString & "lsbe"

            For Each mfg As String In mfg_list
                data &= mfg & "yx_~"

                Dim cnt As Integer = 0

                For Each row_item As IDSS.Inventory.Used_Stock_Item In Used_Parts
                    If row_item.Owner_ID = owner_id AndAlso row_item.Mfg = mfg Then
                        autos &= row_item.AutoNum & "*"
                        cnt += row_item.Qty

                        data &= row_item.Compile()
                    End If
                Next

                data &= "yx_~"
                data &= cnt.ToString & "yx_~"
                data &= "we^c"
            Next

            data &= "y*4e"

        Next

        autos = ""
        ' Same flow as the plain export, but with operation code 500 and the grouped payload.
        Dim returned_data As Byte() = My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("YOUR_SERVICE_KEY", 500, data, autos, "", "")

        RaiseEvent Saved(System.Text.Encoding.UTF8.GetString(returned_data))

        Close()
    End Sub

    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        If Current_List = Part_List_Mgr_Types.Active_Order Then
            ' The CSV title follows the mode. Process.Start opens the returned file path with its
            ' associated application.
            Dim fn As String = cls_Excel__GridX.Export_This_CSV__v2(gx, "Active Order", "", "", False)

            Process.Start(fn)
        Else
            Dim fn As String = cls_Excel__GridX.Export_This_CSV__v2(gx, "Used Parts", "", "", False)

            Process.Start(fn)
        End If
    End Sub

    Private Sub MarkOrderFulfilledToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarkOrderFulfilledToolStripMenuItem.Click
        Dim serial As String = ""

        ' Concatenates every order loaded at startup; this depends on Order_List having been
        ' filled in Active_Order mode.
        For Each ol As IDSS.Inventory.Stock_Order In Order_List
            serial &= ol.Compile()
        Next

        ' With no orders, nothing is sent and the form stays open.
        If Not String.IsNullOrEmpty(serial) Then
            Try
                Dim returned_data As Byte() = My.WebServices.WelroTra_torbeRia_p_Service1.Inventory("YOUR_SERVICE_KEY", 700, serial, "", "", "")


                ' The reply is read through sBool. A true result raises Saved_All and closes the
                ' form, while a false result or an exception only shows a message and keeps the
                ' form open.
                If sBool(System.Text.Encoding.UTF8.GetString(returned_data)) Then
                    RaiseEvent Saved_All()
                    Close()
                Else
                    MessageBox.Show("Error fulfilling order")
                End If
            Catch ex As Exception
                MessageBox.Show("Error fulfilling order: " & ex.Message)
            End Try
        End If
    End Sub

End Class
