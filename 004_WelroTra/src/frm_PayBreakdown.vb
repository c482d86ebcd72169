Imports Janus.Windows.GridEX

Public Class frm_PayBreakdown

    Private Sub frm_PayBreakdown_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        gx.RootTable = New GridEXTable()

        gx.RootTable.Columns.Add("Field")
        gx.RootTable.Columns.Add("Labor")
        gx.RootTable.Columns.Add("Paid")
        gx.RootTable.Columns.Add("Percent")

        ' The designer hides the grid, so it appears only after these four columns exist.
        gx.Visible = True

    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow

    End Sub
End Class
