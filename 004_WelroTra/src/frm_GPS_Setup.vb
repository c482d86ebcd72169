''' <summary>
''' Lists locations with an access state and lets the user unlock one by entering a password; a
''' separate button opens a web map. Entered passwords are kept in the GPS_PWs setting as a
''' star-delimited list. Refresh_List compares each location's GPS_PW against that list, and the
''' double-click handler appends to the list and then reruns Refresh_List.
''' </summary>
Public Class frm_GPS_Setup
    Private Sub frm_GPS_Setup_Load(sender As Object, e As EventArgs) Handles Me.Load
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim col As Janus.Windows.GridEX.GridEXColumn
        col = New Janus.Windows.GridEX.GridEXColumn("ID")
        ' The hidden ID column carries the location's ID_String, so a double-clicked row can be
        ' matched back to Locs.Location.
        col.Visible = False
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Location")
        gx.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Access")
        gx.RootTable.Columns.Add(col)

        Call Refresh_List()
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick
        If gx.SelectedItems.Count = 0 Then Exit Sub
        Dim rowobj As String = gx.SelectedItems(0).GetRow.Cells("ID").Text

        ' Index 0 of Locs.Location is skipped here and in Refresh_List.
        For i = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(i).ID_String = rowobj Then
                Dim ret As String = InputBox("Enter password for " + Locs.Location(i).Loc_Name, "Unlock")
                ret = ret.Trim

                ' InputBox returns an empty string on Cancel, so both a cancel and a blank entry
                ' leave the setting unchanged.
                If String.IsNullOrEmpty(ret) Then
                    'no password - UI WORKS ON CANCEL
                    Exit Sub
                End If

                ' Builds star-wrapped tokens: starting from empty, "abc" gives "*abc*", and adding
                ' "xyz" then gives "*abc*xyz*".
                If String.IsNullOrEmpty(My.Settings.GPS_PWs) Then
                    My.Settings.GPS_PWs = "*" & ret & "*"
                Else
                    My.Settings.GPS_PWs += ret & "*"
                End If
                ' Saving keeps the list across sessions. Any non-empty entry is appended, but a
                ' row turns Active only when the entry equals that location's GPS_PW.
                My.Settings.Save()

                Refresh_List()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Refresh_List()
        gx.ClearItems()

        For i = 1 To Locs.Location.GetUpperBound(0)
            Dim row As Janus.Windows.GridEX.GridEXRow = gx.AddItem
            row.BeginEdit()
            row.Cells("ID").Value = Locs.Location(i).ID_String
            row.Cells("Location").Value = Locs.Location(i).Loc_Name

            ' An empty GPS_PW means Public. Otherwise the star-wrapped password must appear in the
            ' saved list: GPS_PW "abc" is Active with "*abc*xyz*" but Private with "*abcd*".
            If Locs.Location(i).GPS_PW = "" Then
                row.Cells("Access").Value = "Public"
            Else
                If My.Settings.GPS_PWs.Contains("*" + Locs.Location(i).GPS_PW + "*") Then
                    row.Cells("Access").Value = "Active"
                Else
                    row.Cells("Access").Value = "Private"
                End If
            End If
            row.EndEdit()
        Next

        gx.AutoSizeColumns()
    End Sub

    Private Sub buttInstallMap_Click(sender As Object, e As EventArgs) Handles buttInstallMap.Click
        ' Only Yes launches the browser executable directly. No and Cancel both fall through to
        ' the second prompt, which opens the address through the default handler when OK is
        ' clicked.
        If MessageBox.Show("Are you running windows 10?", "Install Map", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then

            Process.Start("iexplore.exe", "http://maps.example/apps/callboard/Call_Map.aspx")
        Else
            If MessageBox.Show(Me, "Please visit the following webpage" + vbNewLine + "http://maps.example/apps/callboard/Call_Map.aspx" + vbNewLine + vbNewLine + "Click OK to be automatically directed to that site", "Call Map", MessageBoxButtons.OKCancel) = DialogResult.OK Then


                Process.Start("http://maps.example/apps/callboard/Call_Map.aspx")
            End If
        End If
    End Sub
End Class
