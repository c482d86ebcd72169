' Modal picker that lists master accounts by title in a grid. Double-clicking a row stores that
' account's AutoNum in Selected_MA and closes the form with DialogResult OK.
Imports Janus.Windows.GridEX

Public Class frm_MA_Selection
    ''' <summary>
    ''' Stays 0 when the form closes without a row being double-clicked.
    ''' </summary>
    Public Selected_MA As Long = 0

    Private Sub frm_MA_Selection_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.pulsar40_2

        gx.RootTable = New GridEXTable()
        ' AutoNum is hidden but kept in each row so the double-click handler can read the account
        ' key.
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Title")

        For Each MA As PRIRELOR.Master_Account.Master_Account__Detail In PRIRELOR.Master_Account.MA_Mgr.Master_Accounts
            ' Do we have access to every location of this account?
            If My_Settings.MeMe.JobTitle <> 100 Then
                ' When JobTitle isn't 100, an account is listed only if the access check passes
                ' for every location in mod_Location.Locs that its Loc_List contains. One failure
                ' hides the account.
                Dim IsGood As Boolean = True

                For Each Loc As mod_Location.strucLocation In mod_Location.Locs.Location
                    If MA.Loc_List.Contains(Loc.Loc_ID) Then
                        If Not Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location, Loc) Then
                            IsGood = False
                            Exit For
                        End If
                    End If
                Next

                If IsGood = False Then Continue For
            End If

            Dim R As GridEXRow = gx.AddItem()
            R.BeginEdit()
            R.Cells("AutoNum").Value = MA.AutoNum
            R.Cells("Title").Value = MA.Title
            R.EndEdit()
        Next

        gx.AutoSizeColumns()
        gx.RootTable.SortKeys.Add("Title")
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow
    End Sub

    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick
        If gx.SelectedItems.Count = 0 Then Exit Sub

        Selected_MA = CType(gx.SelectedItems(0).GetRow().Cells("AutoNum").Value, Long)
        ' Setting DialogResult closes the form when it is shown as a dialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
