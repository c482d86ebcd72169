Imports System.Drawing.Drawing2D
Imports Janus.Windows

Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Personnel
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.GridEX

Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

#Region "Calllist"

#End Region
    ''' <summary>
    ''' Custom-paints three columns of the call grid: Stage as a progress bar, Loc with a lightened
    ''' gradient, and Flags as a row of icons. All other cells, and a Flags cell with no flags, are
    ''' left to the grid's default painting.
    ''' </summary>
    Private Sub gCalls_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles gCalls.CellPainting
        ' Row or column index -1 means a header cell, so headers are never custom-painted.
        If e.RowIndex <> -1 And e.ColumnIndex <> -1 Then
            ' An exception anywhere in the painting is swallowed. Because e.Handled is set only as
            ' the last step of each branch, such a cell is then drawn by the default painting.
            Try
                Dim backBrush As LinearGradientBrush
                If e.ColumnIndex = gCallList.Stage Then 'Progress
                    Dim progColor As Color = Color.FromArgb(255, 100, 200, 255)
                    Dim backColor2 As Color = Color.FromArgb(255, 255, 255, 255)
                    ' Job_Stage__Percent is used as a fraction of the cell width, so 0.5 fills
                    ' half the cell.
                    Dim percentage As Decimal = CType(gCalls.Rows(e.RowIndex).Cells(gCallList.CallDetail).Value, IDSS.Calls.Call__Detail).Job_Stage__Percent
                    If percentage = 0 Then
                        ' A zero percentage is raised to 0.01 so that a sliver of bar is still
                        ' drawn.
                        percentage = 0.01
                    End If

                    ' The Decimal result is rounded to Integer. For example, a width of 280 at 0.5
                    ' gives 139. A width of 104 at 0.01 gives 0.04, which rounds to 0 and is then
                    ' set to 1.
                    Dim barWidth As Integer = (e.CellBounds.Size.Width * (percentage)) - 1
                    If barWidth = 0 Then barWidth = 1
                    Dim rect As Rectangle = New Rectangle(e.CellBounds.Location.X, e.CellBounds.Location.Y, barWidth, e.CellBounds.Size.Height)
                    ' The filled part shades from the cell's back colour to the progress colour,
                    ' and the rest of the cell shades from the back colour to white.
                    backBrush = New LinearGradientBrush(rect, e.CellStyle.BackColor, progColor, LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(backBrush, rect)
                    backBrush.Dispose()
                    rect = New Rectangle(e.CellBounds.Location.X + barWidth, e.CellBounds.Location.Y, e.CellBounds.Size.Width - barWidth, e.CellBounds.Size.Height)
                    backBrush = New LinearGradientBrush(rect, e.CellStyle.BackColor, backColor2, LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(backBrush, rect)
                    backBrush.Dispose()
                    ' Only the border and the text are painted over the custom background. Setting
                    ' Handled keeps the grid from painting the cell's default background over the
                    ' bar.
                    e.Paint(e.CellBounds, DataGridViewPaintParts.Border)
                    e.Paint(e.CellBounds, DataGridViewPaintParts.ContentForeground)
                    e.Handled = True
                ElseIf e.ColumnIndex = gCallList.Loc Then
                    ' Each ARGB component of the cell's own style colour is raised by 120, or set
                    ' to 255 when the sum would be over 250. For example, R = 100 becomes 220 and
                    ' R = 200 becomes 255. The Byte plus literal is computed as Integer, so the
                    ' test itself never overflows, and a value is stored back only when it is 250
                    ' or less.
                    Dim tBef, tR, tG, tB As Byte
                    tBef = Me.gCalls(e.ColumnIndex, e.RowIndex).Style.BackColor.A
                    tR = Me.gCalls(e.ColumnIndex, e.RowIndex).Style.BackColor.R
                    tG = Me.gCalls(e.ColumnIndex, e.RowIndex).Style.BackColor.G
                    tB = Me.gCalls(e.ColumnIndex, e.RowIndex).Style.BackColor.B
                    If tBef + 120 <= 250 Then tBef += 120 Else tBef = 255
                    If tB + 120 <= 250 Then tB += 120 Else tB = 255
                    If tR + 120 <= 250 Then tR += 120 Else tR = 255
                    If tG + 120 <= 250 Then tG += 120 Else tG = 255
                    Dim tColor As Color = Color.FromArgb(tBef, tR, tG, tB)

                    ' The gradient runs from the lightened colour at the top to the cell's back
                    ' colour at the bottom.
                    backBrush = New LinearGradientBrush(e.CellBounds, tColor, e.CellStyle.BackColor, LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(backBrush, e.CellBounds)
                    backBrush.Dispose()
                    ' The gradient stands also behind a selected row, so its text keeps the cell's own colour.
                    e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
                    e.Paint(e.CellBounds, DataGridViewPaintParts.Border)
                    e.Paint(e.CellBounds, DataGridViewPaintParts.ContentForeground)
                    e.Handled = True
                ElseIf e.ColumnIndex = gCallList.Flags Then 'Flags
                    Dim C As Call__Detail = gCalls.Rows(e.RowIndex).Cells(gCallList.CallDetail).Value
                    ' Without flags this branch paints nothing, so the grid draws the cell
                    ' normally.
                    If C.hasFlags Then
                        ' A selected cell is filled with the highlight colour from
                        ' IDSS.Calls.Mgr.Colors. An unselected cell is filled with its own back
                        ' colour.
                        If (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
                            Using selBrush As New SolidBrush(IDSS.Calls.Mgr.Colors.Highlighted)
                                e.Graphics.FillRectangle(selBrush, e.CellBounds)
                            End Using
                        Else
                            Using cellBrush As New SolidBrush(e.CellStyle.BackColor)
                                e.Graphics.FillRectangle(cellBrush, e.CellBounds)
                            End Using
                        End If

                        Dim Flags() As String = C.Active_Flags.Split(","c)
                        Dim x As Integer = 0
                        Dim y As Integer = 0
                        Dim img As Image
                        Dim imgWidth As Integer = 0
                        ' Icons are drawn left to right from 2 pixels inside the cell, each one
                        ' placed after the previous icon's width. For example, three 16-pixel
                        ' icons land at Left + 2, Left + 18 and Left + 34. A flag with no image
                        ' takes up no space.
                        Dim Last_X As Integer = e.CellBounds.Left + 2
                        For Each Flag As String In Flags
                            If Not String.IsNullOrEmpty(Flag) Then
                                img = WelroTra.PRIRELOR.Calls.Call__Detail.get_Flag_Img(Flag)
                                If Not IsNothing(img) Then
                                    x = Last_X + imgWidth
                                    ' The +1 and -1 cancel out, so the icon is centred vertically.
                                    ' For example, a 22-pixel cell and a 16-pixel icon give Top +
                                    ' 3.
                                    y = 1 + e.CellBounds.Top - 1 + (e.CellBounds.Height - img.Height) / 2
                                    Last_X = x
                                    imgWidth = img.Width
                                    e.Graphics.DrawImage(img, x, y, img.Width, img.Height)
                                End If
                            End If
                        Next
                        e.Paint(e.CellBounds, DataGridViewPaintParts.Border)
                        e.Paint(e.CellBounds, DataGridViewPaintParts.ContentForeground)
                        e.Handled = True
                    End If 'C.hasFlags Then
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub gCalls_MouseDown(sender As Object, e As MouseEventArgs) Handles gCalls.MouseDown
        ' The press point is recorded both on the form and in IDSS.Callsx.Call_List, so both hold
        ' the same position.
        Me.pLoc = e.Location
        IDSS.Callsx.Call_List.pLocation = e.Location
    End Sub
    Private Sub gCalls_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles gCalls.ColumnHeaderMouseClick
        Dim tmp As frm_CallList_v6.Call_Column__Detail
        ' While the primary sort key is a location column, a header click sets only the secondary
        ' key, which keeps rows grouped by location. Otherwise the click replaces the primary key.
        ' If no combo item matches the column, no key changes and nothing is saved.
        If Column_Sort__1 = gCallList.Loc Or Column_Sort__1 = gCallList.Loc_Full_Sort Then
            For Each tmp In cmbSortP2.Items
                If tmp.index = e.ColumnIndex Then
                    cmbSortP2.SelectedItem = tmp
                    Column_Sort__2 = tmp.index
                    Settingsx.Mgr.Save()
                    Exit For
                End If
            Next
        Else
            For Each tmp In cmbSortP1.Items
                If tmp.index = e.ColumnIndex Then
                    cmbSortP1.SelectedItem = tmp
                    Column_Sort__1 = tmp.index
                    Settingsx.Mgr.Save()
                    Exit For
                End If
            Next
        End If
        ' Clicking the JAge header sorts the grid on the TotalAge column instead.
        If e.ColumnIndex = gCallList.JAge Then
            If gCalls.SortedColumn Is Nothing Then
                ' The grid sorts ascending the first time a column is clicked. Clicking the column
                ' that is already sorted flips the direction. Columns are compared by Name because
                ' the SortedColumn object is not compared directly.
                gCalls.Sort(gCalls.Columns.Item(gCallList.TotalAge), ComponentModel.ListSortDirection.Ascending)
            ElseIf gCalls.SortedColumn.Name = gCalls.Columns.Item(gCallList.TotalAge).Name Then
                gCalls.Sort(gCalls.Columns.Item(gCallList.TotalAge), IIf(gCalls.SortOrder = System.Windows.Forms.SortOrder.Ascending, ComponentModel.ListSortDirection.Descending, ComponentModel.ListSortDirection.Ascending))
            Else
                gCalls.Sort(gCalls.Columns.Item(gCallList.TotalAge), ComponentModel.ListSortDirection.Ascending)
            End If
        Else
            If gCalls.SortedColumn Is Nothing Then
                ' Each Sort call raises SortCompare for pairs of rows, where the chosen sort keys
                ' decide the order.
                gCalls.Sort(gCalls.Columns(e.ColumnIndex), ComponentModel.ListSortDirection.Ascending)
            ElseIf gCalls.SortedColumn.Name = gCalls.Columns(e.ColumnIndex).Name Then
                gCalls.Sort(gCalls.Columns(e.ColumnIndex), IIf(gCalls.SortOrder = System.Windows.Forms.SortOrder.Ascending, ComponentModel.ListSortDirection.Descending, ComponentModel.ListSortDirection.Ascending))
            Else
                gCalls.Sort(gCalls.Columns(e.ColumnIndex), ComponentModel.ListSortDirection.Ascending)
            End If
        End If
    End Sub
    Private Sub gCalls_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles gCalls.SortCompare
        ' Up to six sort keys are tried in order, and each later key is used only when the earlier
        ' ones tie. A key of 0 or less counts as unset, so ID (ordinal 0) can never be a key, and
        ' an unset key ends the chain.
        If Column_Sort__1 > 0 Then
            ' A JAge key is permanently replaced with TotalAge in the field itself, so later
            ' comparisons and anything else that reads Column_Sort__1 see TotalAge.
            If Column_Sort__1 = gCallList.JAge Then Column_Sort__1 = gCallList.TotalAge
            If Column_Sort__1 = gCallList.Stage Then
                ' Stage cells are compared by their Tag values rather than the displayed text.
                e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__1, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__1).Tag, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__1).Tag)
            Else
                e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__1, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__1).Value, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__1).Value)
            End If
            If e.SortResult = 0 Then
                If Column_Sort__2 > 0 Then
                    If Column_Sort__2 = gCallList.JAge Then Column_Sort__2 = gCallList.TotalAge
                    If Column_Sort__2 = gCallList.Stage Then
                        e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__2, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__2).Tag, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__2).Tag)
                    Else
                        e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__2, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__2).Value, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__2).Value)
                    End If
                    If e.SortResult = 0 Then
                        If Column_Sort__3 > 0 Then
                            If Column_Sort__3 = gCallList.JAge Then Column_Sort__3 = gCallList.TotalAge
                            If Column_Sort__3 = gCallList.Stage Then
                                e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__3, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__3).Tag, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__3).Tag)
                            Else
                                e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__3, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__3).Value, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__3).Value)
                            End If
                            If e.SortResult = 0 Then
                                If Column_Sort__4 > 0 Then
                                    If Column_Sort__4 = gCallList.JAge Then Column_Sort__4 = gCallList.TotalAge
                                    If Column_Sort__4 = gCallList.Stage Then
                                        e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__4, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__4).Tag, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__4).Tag)
                                    Else
                                        e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__4, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__4).Value, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__4).Value)
                                    End If
                                    If e.SortResult = 0 Then
                                        If Column_Sort__5 > 0 Then
                                            If Column_Sort__5 = gCallList.JAge Then Column_Sort__5 = gCallList.TotalAge
                                            If Column_Sort__5 = gCallList.Stage Then
                                                e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__5, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__5).Tag, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__5).Tag)
                                            Else
                                                e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__5, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__5).Value, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__5).Value)
                                            End If
                                            If e.SortResult = 0 Then
                                                If Column_Sort__6 > 0 Then
                                                    If Column_Sort__6 = gCallList.JAge Then Column_Sort__6 = gCallList.TotalAge
                                                    If Column_Sort__6 = gCallList.Stage Then
                                                        e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__6, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__6).Tag, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__6).Tag)
                                                    Else
                                                        e.SortResult = Call_Column__Detail.Sort_Result(Column_Sort__6, gCalls.Rows(e.RowIndex1).Cells(Column_Sort__6).Value, gCalls.Rows(e.RowIndex2).Cells(Column_Sort__6).Value)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Handled makes the grid use this result even when every key ties at 0.
            e.Handled = True
        ElseIf Call_List__Grouped Then
            ' With no primary key and the list grouped, rows are ordered by Loc_Full_Sort. Rows in
            ' the same location fall through to the grid's default comparison of the sorted
            ' column, and if no column is sorted they stay tied at 0.
            e.SortResult = String.Compare(CStr(gCalls.Rows(e.RowIndex1).Cells(gCallList.Loc_Full_Sort).Value), CStr(gCalls.Rows(e.RowIndex2).Cells(gCallList.Loc_Full_Sort).Value))
            If e.SortResult = 0 AndAlso Not IsNothing(gCalls.SortedColumn) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Else
            ' With no keys and no grouping, the grid's own comparison of the clicked column is
            ' used.
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Re-sorts on the column that is already sorted. Flip_Sort reverses the direction; otherwise
    ''' the current direction is kept. If no column is sorted, nothing happens.
    ''' </summary>
    Private Sub gCalls__Apply_Sort(Optional ByVal Flip_Sort As Boolean = False)
        If Not gCalls.SortedColumn Is Nothing Then
            If Flip_Sort Then gCalls.Sort(gCalls.SortedColumn, IIf(gCalls.SortOrder = System.Windows.Forms.SortOrder.Ascending, ComponentModel.ListSortDirection.Descending, ComponentModel.ListSortDirection.Ascending))
            IF NOT Flip_Sort THEN gCalls.sort(gCalls.SortedColumn,IIF(gCalls.SortOrder = System.Windows.Forms.SortOrder.Ascending,ComponentModel.LISTsortDirection.Ascending,ComponentModel.LISTsortDirection.Descending))
        End If
    End Sub
    Private Sub frm_CallList_v6_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any answer other than Yes, including Cancel, stops the close and leaves the form open.
        If MessageBox.Show("Are you sure you want to close Pulsar?", "Close Pulsar", MessageBoxButtons.YesNoCancel) <> System.Windows.Forms.DialogResult.Yes Then e.Cancel = True : Exit Sub
        IDSS.Core.Logoff()
        IDSS.Core.Cleanup()
        IDSS.Calls.Mgr.Scheduled.Cleanup()
        ' The event handlers are detached before the engine is shut down, so engine events raised
        ' during shutdown no longer reach this form.
        RemoveHandler txtFilter_Search.TextBox.TextChanged, AddressOf txtFilter_Search_TextChanged
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
        RemoveHandler WCF_Engine.Syncer.Update_Board, AddressOf IDSS.Calls.Mgr.Refresh_Tick
        RemoveHandler WCF_Engine.Syncer.Connection_ReEstablished, AddressOf Connection_ReEstablished
        RemoveHandler WCF_Engine.Syncer.Connection_Interrupted, AddressOf Connection_Interrupted
        ' A logoff failure is ignored, so Shutdown still runs.
        Try
            WCF_Engine.Logoff()
        Catch ex As Exception
        End Try
        WCF_Engine.Shutdown()
        Try
            ' Each secondary window is closed only if it exists and is not already disposed.
            If Not IsNothing(Locations.Location_Form) AndAlso Not Locations.Location_Form.IsDisposed Then
                Locations.Location_Form.Close()
                If Not IsNothing(Locations.Location_Form) Then Locations.Location_Form.Dispose()
            End If
            If Not IsNothing(Lookup_Map) AndAlso Not Lookup_Map.IsDisposed Then
                Lookup_Map.Close()
                Lookup_Map.Dispose()
            End If
            If Not IsNothing(IDSS.Personnel.Mgr.Per_Box) AndAlso Not IDSS.Personnel.Mgr.Per_Box.IsDisposed Then
                IDSS.Personnel.Mgr.Per_Box.Close()
                IDSS.Personnel.Mgr.Per_Box.Dispose()
            End If
            Digital.RSO.Cleanup()
            ' Counting down keeps the remaining indexes valid as closed forms leave OpenForms. The
            ' loop stops before index 0, so the first opened form is not closed here.
            For i As Integer = Application.OpenForms.Count - 1 To 1 Step -1
                Application.OpenForms.Item(i).Close()
            Next
        Catch ex As Exception
        End Try
        ' End stops the whole process once cleanup is done.
        Try
            End
        Catch ex As Exception
        End Try
    End Sub

#Region "Filters"
    Private Sub gCalls_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gCalls.CellContentClick
    End Sub

    Private Sub cbFilter_All_Locations_CheckedChanged(sender As Object, e As EventArgs) Handles cbFilter_All_Locations.CheckedChanged
        ' The Focused test applies the change only when the user toggles the box. A programmatic
        ' change to Checked while the box lacks focus does nothing.
        If cbFilter_All_Locations.Focused Then
            IDSS.Calls.Mgr.Call_List__All_Locations = cbFilter_All_Locations.Checked
            Refresh_List__Apply_Filter(False)
            IDSS.Calls.Mgr.Scheduled.Reset_List()
        End If
    End Sub

    Private Sub gxLocs_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxLocs.FormattingRow
        If e.Row.RowType = RowType.Record Then
            ' Locations currently shown in the call list are highlighted in green.
            If e.Row.Cells("Vis").Value = True Then e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.LightGreen}
        End If
    End Sub

    Private Sub gxLocs_MouseUp(sender As Object, e As MouseEventArgs) Handles gxLocs.MouseUp
        ' Clicks on the button columns 4 and 5 are ignored here because gxLocs_ColumnButtonClick
        ' handles them.
        If gxLocs.SelectedItems.Count = 0 OrElse gxLocs.Col = 4 Or gxLocs.Col = 5 Then Exit Sub
        Dim GR As GridEXRow = gxLocs.SelectedItems(0).GetRow()
        If GR.RowType = RowType.GroupHeader Then
            ' A group header flips each child location on its own rather than setting all of them
            ' the same way, so a mixed group stays mixed with every value reversed.
            For Each R As GridEXRow In GR.GetChildRecords
                If R.Cells("Vis").Value = True Then
                    IDSS.Calls.Mgr.Call_List__Location_Filter.Remove(CLng(R.Cells("ID").Value))
                    R.BeginEdit()
                    R.Cells("Vis").Value = False
                    R.EndEdit()
                Else
                    R.BeginEdit()
                    R.Cells("Vis").Value = True
                    R.EndEdit()
                    IDSS.Calls.Mgr.Call_List__Location_Filter.Add(CLng(R.Cells("ID").Value))
                End If
            Next
        ElseIf GR.RowType = RowType.Record Then
            ' Call_List__Location_Filter holds the IDs of visible locations, kept in step with
            ' each row's Vis cell.
            If GR.Cells("Vis").Value = True Then
                IDSS.Calls.Mgr.Call_List__Location_Filter.Remove(CLng(GR.Cells("ID").Value))
                GR.BeginEdit()
                GR.Cells("Vis").Value = False
                GR.EndEdit()
            Else
                GR.BeginEdit()
                GR.Cells("Vis").Value = True
                GR.EndEdit()
                IDSS.Calls.Mgr.Call_List__Location_Filter.Add(CLng(GR.Cells("ID").Value))
            End If
        End If
        ' The settings are saved first, then the filter is applied to the list, and then the
        ' scheduled list is reset.
        Settings__Save()
        Refresh_List__Apply_Filter(False)
        IDSS.Calls.Mgr.Scheduled.Reset_List()
    End Sub

    Private Sub buttFilter_Locs_Click(sender As Object, e As EventArgs) Handles cbLocation_Filter.Click, LocationFilterPanelToolStripMenuItem.Click
        ' The checkbox and the menu item share this handler. The menu item's check is the state
        ' that gets toggled, and the checkbox is then set to match it.
        If LocationFilterPanelToolStripMenuItem.Checked Then
            pFilter_locs.Visible = False
            LocationFilterPanelToolStripMenuItem.Checked = False
            LocationFilterPanelToolStripMenuItem.ForeColor = Color.DimGray
            Loc_Panel__Opened = False
        Else
            LocationFilterPanelToolStripMenuItem.Checked = True
            LocationFilterPanelToolStripMenuItem.ForeColor = Color.Black
            pFilter_locs.Visible = True
            Loc_Panel__Opened = True
        End If
        cbLocation_Filter.Checked = LocationFilterPanelToolStripMenuItem.Checked
        cbLocation_Filter.BackColor = IIf(cbLocation_Filter.Checked, Color.AliceBlue, Color.White)
        Settings__Save()
    End Sub
#End Region

    Private Sub gCalls_MouseLeave(sender As Object, e As System.EventArgs) Handles gCalls.MouseLeave
        ' Casting -1 matches no column, so all floaters are hidden.
        Floaters__Clear(CType(-1, gCallList))
        ' The row selected while hovering is cleared when the pointer leaves the grid.
        If gCalls.SelectedRows.Count Then gCalls.SelectedRows(0).Selected = False
    End Sub


#Region "Menu"
    Private Sub menu__Setup(ByRef c As Call__Detail, owner As Object)
        ' Menu setup is delegated to the shared Call_List object.
        Callsx.Call_List.menu__Setup(c, owner)
    End Sub
    Private Sub menu__Change_Status(sender As System.Windows.Forms.MenuItem, e As System.EventArgs)
        Dim SD As New IDSS.Calls.Scheduled__Detail
        ' The call's schedule details are decoded into SD, edited, and compiled back.
        SD.DeCompile(menu__Selected_Call.Schedule_Details.ToString)
        Dim iStatus As String = sender.Text
        Dim tStr As String, tStr2 As String
        ' The menu item's text is the new status. The "Custom" item asks the user to type one
        ' instead.
        If iStatus = "Custom" Then iStatus = InputBox("Enter Status")
        tStr = SD.get_Status.Trim
        ' For these listed current statuses, the notes pass through mod_General.Cut with vbLf
        ' before the new status is added.
        If tStr = "Scheduled" Or tStr = "Pending" Or tStr = "Waiting on Parts" Or tStr = "Waiting to Schedule" Or tStr = "Waiting on Customer CB" Or tStr = "Customer needs Contacted" Or tStr = "Site Visit Required" Then
            mod_General.Cut(SD.Notes, vbLf)
        End If
        ' The new status becomes the first line of the notes.
        SD.Notes = iStatus & vbCrLf & SD.Notes

        menu__Selected_Call.Schedule_Details = SD.Compile
        ' The whole call is compiled, encrypted with the TripleDES key from My.Settings, and
        ' encoded as Base64.
        Dim TD As New cls_TripleDes(My.Settings.TripleDES_Key)
        tStr2 = TD.Encrypt_B64(menu__Selected_Call.Compile_5)

        ' The encrypted call is sent with the current user's ID, the call's location and the
        ' Active_Jobs section.
        WCF_Engine.Send_Data__Phaseout(210, tStr2, My_Settings.MeMe.ID, 0, 0, menu__Selected_Call.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)
    End Sub

#End Region

End Class
