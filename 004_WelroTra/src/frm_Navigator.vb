' Shows a grid of incoming locksmith calls and raises Open_Job or Focuse_Job with a row's Call_UID
' when the user picks an action from the right-click menu. New rows arrive only through
' New_Call__Insert, and each row carries a hidden style that FormattingRow applies to its Location
' cell. The top-most choice and the window position are read from the settings on load and saved
' every time either one changes. A shared flag in IDSS.Core is true from load until the form
' starts closing.
Imports Janus.Windows.GridEX

Public Class frm_Navigator
    Public Event Focuse_Job(ByVal Call_UID As Guid)
    Public Event Open_Job(ByVal Call_UID As Guid)
    Private Sub frm_Navigator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IDSS.Core.Navitagor__Live = True
        ' Setting Checked to a value other than its current one fires
        ' cbKeepTopMost_CheckedChanged, which saves the settings again.
        cbKeepTopMost.Checked = IDSS.Settingsx.Navigator.TopMost
        Me.TopMost = IDSS.Settingsx.Navigator.TopMost
        gx.RootTable = New GridEXTable
        ' The row's Call_UID is kept here, hidden, so the menu handlers can read it back when they
        ' raise their events.
        gx.RootTable.Columns.Add("Call_UID").Visible = False
        gx.RootTable.Columns.Add("Alert")
        gx.RootTable.Columns.Add("Status")
        gx.RootTable.Columns.Add("Customer Name")
        gx.RootTable.Columns.Add("Address")
        gx.RootTable.Columns.Add("Location")
        ' Holds a GridEXFormatStyle object instead of text, for use by gx_FormattingRow.
        gx.RootTable.Columns.Add("LocationBG").Visible = False
        gx.RootTable.Columns.Add("Tech")
        gx.Select()
        ' A saved X of zero or less keeps the default placement; assigning Location also fires
        ' LocationChanged, which saves the settings.
        If IDSS.Settingsx.Navigator.Screen_Location.X > 0 Then Me.Location = IDSS.Settingsx.Navigator.Screen_Location
    End Sub

    Private Sub cbKeepTopMost_CheckedChanged(sender As Object, e As EventArgs) Handles cbKeepTopMost.CheckedChanged
        Me.TopMost = cbKeepTopMost.Checked
        IDSS.Settingsx.Navigator.TopMost = cbKeepTopMost.Checked
        IDSS.Settingsx.Mgr.Save()
    End Sub

    Private Sub frm_Navigator_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        IDSS.Core.Navitagor__Live = False
    End Sub
    Friend Sub New_Call__Insert(ByRef c As IDSS.Calls.Call__Detail)
        ' Calls that are not locksmith calls are ignored, so the grid gets no row for them.
        If c.is_Locksmith = True Then
            With gx.AddItem
                .BeginEdit()
                .Cells("Call_UID").Value = c.Call_UID
                .Cells("Alert").Value = "New Job Added"
                .Cells("Customer Name").Value = c.Cus_Name
                If c.is_Scheduled = True Then
                    ' Status shows the schedule notes only for scheduled calls and is blank
                    ' otherwise.
                    .Cells("Status").Value = c.Schedule_Detail.Notes
                Else
                    .Cells("Status").Value = ""
                End If

                .Cells("Address").Value = c.Address_Full
                .Cells("Location").Value = c.Loc_FullName
                .Cells("Tech").Value = c.Tech_Displayed_ID
                .Cells("LocationBG").Value = New GridEXFormatStyle With {.BackColor = c.Loc_BackColor, .ForeColor = c.Loc_ForeColor}
                .EndEdit()

            End With
            ' Widths are recalculated after every insert so the new text fits.
            gx.AutoSizeColumns()
        End If
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow
        If e.Row.RowType = RowType.Record Then
            ' The row's stored style object becomes the Location cell's style, giving it the
            ' call's location colours; header and other non-record rows are skipped.
            e.Row.Cells("Location").FormatStyle = e.Row.Cells("LocationBG").Value
        End If
    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If e.Button <> MouseButtons.Right Then Exit Sub
        If gx.SelectedItems.Count = 0 Then Exit Sub
        ' A fresh menu is built on each right-click and is shown only when a row is selected.
        Dim m As New ContextMenu
        m.MenuItems.Add("Goto Call", New EventHandler(AddressOf menu__Goto_Call))
        m.MenuItems.Add("Open Call", New EventHandler(AddressOf menu__Open_Call))
        m.MenuItems.Add("Remove Entry", New EventHandler(AddressOf menu__Remove_Entry))

        m.Show(sender, e.Location)

    End Sub
    Private Sub menu__Remove_Entry(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected row is deleted, even if several are selected.
        gx.SelectedItems(0).GetRow.Delete()
    End Sub
    Private Sub menu__Open_Call(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        RaiseEvent Open_Job(gx.SelectedItems(0).GetRow.Cells("Call_UID").Value)
    End Sub
    Private Sub menu__Goto_Call(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub
        RaiseEvent Focuse_Job(gx.SelectedItems(0).GetRow.Cells("Call_UID").Value)
    End Sub

    Private Sub frm_Navigator_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' The settings are saved on each location change.
        IDSS.Settingsx.Navigator.Screen_Location = Me.Location
        IDSS.Settingsx.Mgr.Save()
    End Sub
End Class
