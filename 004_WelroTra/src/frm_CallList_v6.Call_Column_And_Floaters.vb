Imports Janus.Windows.GridEX.EditControls
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports System.Runtime.CompilerServices
Imports System.Web
Imports Microsoft.Web.WebView2.Core
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.ComponentModel

Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pairs a column of gCalls with the title the user sees for it. The sort handlers compare each
    ''' item's index with a grid column index to find the entry for a clicked header in cmbSortP1 or
    ''' cmbSortP2.
    ''' </summary>
    Private Class Call_Column__Detail
        Public Sub New(_index As Integer)
            ' The Integer is converted to the enum as is, so an out-of-range number is still
            ' stored, and Title then shows it as digits (for example 42 gives "42").
            index = _index
        End Sub

        ''' <summary>
        ''' The enum value is used directly as a column index into gCalls.Columns and Cells, so it
        ''' names a column only while the enum order matches the grid's column order.
        ''' </summary>
        Public index As gCallList
        Public ReadOnly Property Title As String
            Get
                ' ID maps to an empty title. Call_UID and CallDetail have no case here, so they
                ' fall to Case Else and show their enum names, such as "Call_UID". Tech is shown
                ' as "Lead".
                Select Case index
                    Case gCallList.ID : Return ""
                    Case gCallList.JAge : Return "JAge"
                    Case gCallList.Status : Return "Status"
                    Case gCallList.StatusNotes : Return "Notes"
                    Case gCallList.ETA : Return "ETA"
                    Case gCallList.Expire : Return "Expire"
                    Case gCallList.Tech : Return "Lead"
                    Case gCallList.Acc : Return "Acc"
                    Case gCallList.Task : Return "Task"
                    Case gCallList.Loc : Return "Location"
                    Case gCallList.Zone : Return "Zone"
                    Case gCallList.Cus_Name : Return "Customer Name"
                    Case gCallList.Cus_Address : Return "Address"
                    Case gCallList.Cus_Cross : Return "Cross Street"
                    Case gCallList.Cus_Bus : Return "Business"
                    Case gCallList.Cus_Number : Return "Customer Phone"
                    Case gCallList.PO : Return "PO"
                    Case gCallList.Disp_By : Return "Dispatched By"
                    Case gCallList.TotalAge : Return "Total Age"
                    Case gCallList.Loc_Full_Sort : Return "State - Location"
                    Case gCallList.CallID : Return "Call ID"
                    Case gCallList.Dispatch_Len : Return "Disp Len"
                    Case gCallList.Scheduled_Date : Return "Schedule Date/Time"
                    Case gCallList.Stage : Return "Job Stage"
                    Case gCallList.Flags : Return "Active Flags"
                    Case gCallList.Assigned_Techs : Return "Assigned Techs"
                    Case gCallList.Last_Messages : Return "Last Messages"
                    Case gCallList.StageAge : Return "SAge"
                    Case Else : Return index.ToString
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Compares two cell values for one sort key and returns a negative, zero or positive
        ''' value, as String.Compare does. Scheduled_Date values are compared as dates and TotalAge
        ''' values as integers; every other column is compared as text.
        ''' </summary>
        Friend Shared Function Sort_Result(sortCol As gCallList, value1 As Object, value2 As Object) As Integer
            If sortCol = gCallList.Scheduled_Date Then
                'special Sort 
                'Need to do the conversion sDate/sTime -> Date()
                Dim v1 As String = value1
                Dim v2 As String = value2

                ' Empty values are compared as text, so an empty value sorts before a filled one
                ' in ascending order. Two empty values count as equal, and a date is parsed only
                ' when both sides hold text.
                If String.IsNullOrEmpty(v1) Then
                    If String.IsNullOrEmpty(v2) Then
                        Return 0
                    Else
                        Return String.Compare(v1, v2)
                    End If
                Else
                    If String.IsNullOrEmpty(v2) Then
                        Return String.Compare(v1, v2)
                    Else
                        ' Date.Parse reads the text with the current culture and throws
                        ' FormatException for text that is not a date, so each non-empty value in
                        ' this column has to parse.
                        Return Date.Compare(Date.Parse(v1), Date.Parse(v2))
                    End If
                End If

            ElseIf sortCol = gCallList.TotalAge Then
                'Need to do integer test
                Dim v1 As Integer = sInt(value1)
                Dim v2 As Integer = sInt(value2)

                ' After conversion to Integer, 9 sorts before 10. A text comparison would put "10"
                ' first.
                If v1 = v2 Then
                    Return 0
                ElseIf v1 > v2 Then
                    Return 1
                Else
                    Return -1
                End If

            Else
                ' Non-string values reach String.Compare as Object and are converted to text
                ' first, so numbers in other columns sort as text.
                Return String.Compare(value1, value2)
            End If
        End Function
    End Class

    ''' <summary>
    ''' Switches the Stage column between hidden and a shortened form. Turning the short form on
    ''' also clears the full-width Stage setting and its menu check, so only one of the two modes is
    ''' active at a time.
    ''' </summary>
    Private Sub StageShortenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StageShortenToolStripMenuItem.Click
        If StageShortenToolStripMenuItem.Checked Then
            StageShortenToolStripMenuItem.Checked = False
            IDSS.Settingsx.Main_Call_List.Column__Stage__Shorten = False
            gCalls.Columns(gCallList.Stage).Visible = False
        Else
            IDSS.Settingsx.Main_Call_List.Column__Stage__Shorten = True
            IDSS.Settingsx.Main_Call_List.Column__Stage = False
            StageToolStripMenuItem.Checked = False
            StageShortenToolStripMenuItem.Checked = True
            gCalls.Columns(gCallList.Stage).Visible = True
        End If

        ' The shortened column is 104 pixels wide and the full one is 280. When the short form is
        ' switched off, the setting is False and the width returns to 280 even though the column
        ' is now hidden.
        gCalls.Columns(gCallList.Stage).Width = IIf(IDSS.Settingsx.Main_Call_List.Column__Stage__Shorten, 104, 280)

        ' The settings are saved before the list is reset, so the reset sees the new column state.
        IDSS.Settingsx.Mgr.Save()
        Refresh_Calls__RESET()
    End Sub

    ''' <summary>
    ''' Unlike the Stage toggle, this changes only visibility and the saved setting and does not
    ''' reset the call list.
    ''' </summary>
    Private Sub LastMessagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LastMessagesToolStripMenuItem.Click
        If LastMessagesToolStripMenuItem.Checked Then
            LastMessagesToolStripMenuItem.Checked = False
            IDSS.Settingsx.Main_Call_List.Column__Last_Messages = False
            gCalls.Columns(gCallList.Last_Messages).Visible = False
        Else
            LastMessagesToolStripMenuItem.Checked = True
            IDSS.Settingsx.Main_Call_List.Column__Last_Messages = True
            gCalls.Columns(gCallList.Last_Messages).Visible = True
        End If

        IDSS.Settingsx.Mgr.Save()
    End Sub

    ''' <summary>
    ''' Each member's ordinal (ID = 0 up to Stage = 29) is the gCalls column index that the form
    ''' reads and writes. Call_UID and CallDetail are columns too; CallDetail holds the Call__Detail
    ''' object for its row.
    ''' </summary>
    Public Enum gCallList
        ID
        JAge
        Status
        StatusNotes
        ETA
        Expire
        Tech
        Acc
        Task
        Loc
        Zone
        Cus_Name
        Cus_Address
        Cus_Cross
        Cus_Bus
        Cus_Number
        PO
        Disp_By
        TotalAge
        Loc_Full_Sort
        CallID
        Dispatch_Len
        Scheduled_Date
        Call_UID
        Flags
        Last_Messages
        Assigned_Techs
        CallDetail
        StageAge
        Stage
    End Enum

    Private Sub gCalls_MouseMove(sender As Object, e As MouseEventArgs) Handles gCalls.MouseMove
        ' The offset keeps the floater 20 pixels below and 10 pixels left of the pointer, so it
        ' does not sit under the cursor.
        Floaters__Update(New Point(e.X - 10, e.Y + 20))
    End Sub

    Private Sub gCalls_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gCalls.CellEnter

    End Sub

    ''' <summary>
    ''' Hides every floater panel except the one for column c. The default of -1 matches no enum
    ''' member, since the ordinals start at 0, so a call without an argument hides all three.
    ''' </summary>
    Private Sub Floaters__Clear(Optional c As gCallList = -1)
        If c <> gCallList.Assigned_Techs Then pFloater_Tech_Assigned.Visible = False
        If c <> gCallList.Flags Then floater_pFlags.Visible = False
        If c <> gCallList.Last_Messages Then floater_pLastMessage.Visible = False
    End Sub

    Private Sub Floaters__Show(c As gCallList, rowindex As Integer)
        ' The other floaters are hidden first, so no more than one panel is visible at a time.
        Floaters__Clear(c)

        If c = gCallList.Assigned_Techs Then
            ' The CallDetail cell of the row holds the call object that supplies the lists shown
            ' in these floaters.
            Dim cd As IDSS.Calls.Call__Detail = gCalls.Rows(rowindex).Cells(gCallList.CallDetail).Value
            If cd.Assigned_Techs__Display__List.Count = 0 Then
                pFloater_Tech_Assigned.Visible = False
                Exit Sub
            End If
            floater_lbTechAssigned.Items.Clear()
            floater_lbTechAssigned.Items.AddRange(cd.Assigned_Techs__Display__List.ToArray)
            pFloater_Tech_Assigned.Visible = True
            ' The height grows by 18 pixels per tech after the first; for example, 3 techs give 48
            ' + 2 * 18 = 84.
            pFloater_Tech_Assigned.Height = 48 + (cd.Assigned_Techs__Display__List.Count - 1) * 18

        ElseIf c = gCallList.Last_Messages Then
            Dim cd As IDSS.Calls.Call__Detail = gCalls.Rows(rowindex).Cells(gCallList.CallDetail).Value
            If cd.Last_Messages_List.Count = 0 Then
                floater_pLastMessage.Visible = False
                Exit Sub
            End If
            floater_gxLastMessages.ClearItems()
            floater_pLastMessage.Visible = True

            ' Row_H starts at 48 pixels and is increased for each message row. The total becomes
            ' the panel height.
            Dim Row_H As Integer = 48

            For Each m As IDSS.Calls.Last_Message__Detail In cd.Last_Messages_List
                Dim r As Janus.Windows.GridEX.GridEXRow = floater_gxLastMessages.AddItem()
                r.BeginEdit()
                r.Cells.Item("Date/Time").Value = m.Local_DT
                r.Cells.Item("Action").Value = m.getAction
                r.Cells.Item("From").Value = m.User
                r.Cells.Item("Target").Value = m.Target
                ' A message longer than 50 characters goes to the hidden Msg cell and is later
                ' shown in a preview row under its row. A shorter message stays inline in Details.
                If m.getMsg.Length > 50 Then
                    r.Cells.Item("Msg").Value = m.getMsg
                    r.Cells.Item("Details").Value = ""
                    ' The slash is floating-point division and the sum is rounded back to Integer.
                    ' For example, a 120-character message adds 44 + 22 * 2.4 = 96.8, so a Row_H
                    ' of 48 becomes 145.
                    Row_H += 44 + (22 * (m.getMsg.Length / 50))
                Else
                    r.Cells.Item("Details").Value = m.getMsg
                    r.Cells.Item("Msg").Value = ""
                    Row_H += 22
                End If

                r.EndEdit()
                r = Nothing
            Next
            floater_pLastMessage.Height = Row_H
            floater_gxLastMessages.AutoSizeColumns()
            ' Preview rows are enabled for the whole table here, then switched on per row below
            ' only where Msg has text.
            floater_gxLastMessages.RootTable.PreviewRow = True
            floater_gxLastMessages.RootTable.Columns("Details").Width = 340

            ' This second pass runs after all rows exist and the columns are sized, and copies
            ' each long message into its row's preview text.
            Dim rows() As Janus.Windows.GridEX.GridEXRow = floater_gxLastMessages.GetRows
            For Each r As Janus.Windows.GridEX.GridEXRow In rows
                If r.Cells.Item("Msg").Text <> "" Then
                    r.PreviewRowText = r.Cells.Item("Msg").Text
                    r.PreviewRowVisible = True
                End If
            Next
        ElseIf c = gCallList.Flags Then
            Dim cd As IDSS.Calls.Call__Detail = gCalls.Rows(rowindex).Cells(gCallList.CallDetail).Value
            If Not cd.hasFlags Then
                floater_pFlags.Visible = False
                Exit Sub
            End If
            floater_gxFlags.ClearItems()
            Dim FCount As Integer = 0
            ' Empty pieces are skipped, so "A,B," yields two flag rows.
            For Each Flag As String In cd.Active_Flags.Split(",")
                If Not String.IsNullOrEmpty(Flag) Then
                    FCount += 1
                    Dim f As Janus.Windows.GridEX.GridEXRow = floater_gxFlags.AddItem()

                    f.BeginEdit()
                    f.Cells.Item("Flag_ID").Value = Flag
                    f.Cells.Item("Description").Value = IDSS.Calls.Call__Detail.get_Flag_Description(Flag)
                    f.EndEdit()
                End If
            Next

            ' When the flag text held only separators, hasFlags is cleared. The Flags cell then
            ' falls back to default painting, and the next hover exits early.
            If FCount = 0 Then
                cd.hasFlags = False
            End If

            floater_gxFlags.AutoSizeColumns()

            floater_pFlags.Visible = True
            ' Each flag adds 25 pixels; for example, 2 flags give 50 plus Column_Count.
            floater_pFlags.Height = (FCount * 25) + Column_Count
        End If
    End Sub

    ''' <summary>
    ''' Moves all three floaters with the pointer. The tech and flag panels sit at p itself. The
    ''' last-message panel is placed so that it stays within the grid's width.
    ''' </summary>
    Private Sub Floaters__Update(p As Point)
        pFloater_Tech_Assigned.Location = p
        floater_pFlags.Location = p
        ' If the panel would pass the grid's right edge, its right edge is aligned with the grid.
        ' For example, a grid 800 wide, a panel 500 wide and p.X = 400 give Left = 300. Otherwise
        ' the panel starts 100 pixels left of the pointer, and no further left than 0.
        If floater_pLastMessage.Width + p.X > gCalls.Width Then
            floater_pLastMessage.Left = gCalls.Width - floater_pLastMessage.Width
            floater_pLastMessage.Top = p.Y
        Else
            Dim newWidth As Integer = 100
            If p.X - newWidth < 0 Then
                floater_pLastMessage.Left = 0
                floater_pLastMessage.Top = p.Y
            Else
                floater_pLastMessage.Left = p.X - newWidth
                floater_pLastMessage.Top = p.Y
            End If
        End If
    End Sub

    Private Delegate Sub Update_TitleD(txtColor As Color, txt As String)

    Private Sub ReportDesignerToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim frm As New WelroTra.PRIRELOR.Reports.Designer.frm_Report_Designer
        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub buttNewCall_CheckStateChanged(sender As Object, e As EventArgs) Handles buttNewCall.CheckStateChanged

    End Sub

    Private Sub gxLocs_ColumnButtonClick(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxLocs.ColumnButtonClick
        If gxLocs.SelectedItems.Count = 0 Then Exit Sub

        ' Column 4 calls CallGenerator.Create with True and column 5 calls it with False, each
        ' with the ID of the selected location row. gxLocs_MouseUp ignores these two columns so
        ' that a button click does not also toggle the location filter.
        If gxLocs.Col = 4 Then
            Call IDSS.Calls.CallGenerator.Create(True, gxLocs.SelectedItems(0).GetRow.Cells("ID").Value)
        ElseIf gxLocs.Col = 5 Then
            Call IDSS.Calls.CallGenerator.Create(False, gxLocs.SelectedItems(0).GetRow.Cells("ID").Value)
        End If

        ' The beep sounds after any column-button click that has a selection, including on columns
        ' other than 4 and 5.
        Call Beep()
    End Sub

    Delegate Sub Refresh_Tick__UpdateD(ByRef x As IDSS.Calls.Call__Detail, Include_Tech As Boolean, Include_Stage As Boolean)

    Private Sub floater_gxFlags_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles floater_gxFlags.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            ' Only record rows get an icon, looked up from the row's Flag_ID; group and other row
            ' types are left as they are.
            e.Row.Cells.Item("Flag").Image = IDSS.Calls.Call__Detail.get_Flag_Img(e.Row.Cells.Item("Flag_ID").Value)
        End If
    End Sub

    Private Sub AutoSizeColumnsOnTheMainDashToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoSizeColumnsOnTheMainDashToolStripMenuItem.Click
        ' The saved setting is the source of truth, and the menu check and the grid's size mode
        ' are set from it.
        IDSS.Settingsx.Main_Call_List.Column__Auto_Size = Not IDSS.Settingsx.Main_Call_List.Column__Auto_Size
        AutoSizeColumnsOnTheMainDashToolStripMenuItem.Checked = IDSS.Settingsx.Main_Call_List.Column__Auto_Size

        If IDSS.Settingsx.Main_Call_List.Column__Auto_Size Then
            ' DisplayedCells sizes the columns to the rows currently on screen; None leaves the
            ' widths as set.
            gCalls.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            gCalls.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        IDSS.Settingsx.Mgr.Save()
    End Sub

    Private Sub floater_gxLastMessages_SizingColumn(sender As Object, e As Janus.Windows.GridEX.SizingColumnEventArgs)
    End Sub

    Private Sub gCalls_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles gCalls.CellLeave

    End Sub
End Class
