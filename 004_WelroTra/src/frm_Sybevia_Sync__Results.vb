''' <summary>
''' Lists sync issues in a grid whose six text columns are built in the constructor; the menu
''' exports the grid to CSV and opens the file, or clears the rows.
''' </summary>
Public Class frm_Sybevia_Sync__Results


    Public Sub New()
        InitializeComponent()

        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        gx.RootTable.Columns.Add("Issue")
        gx.RootTable.Columns.Add("Customer")
        gx.RootTable.Columns.Add("Date")
        gx.RootTable.Columns.Add("Invoice")
        gx.RootTable.Columns.Add("PO")
        gx.RootTable.Columns.Add("Processed On")

    End Sub
    Private Sub frm_Sybevia_Sync__Results_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        Dim s As String = cls_Excel__GridX.Export_This_CSV__v2(gx, "Sybevia Sync Issue Results", "", "", False)

        ' An empty result means no file was produced, so nothing is opened.
        If (Not String.IsNullOrEmpty(s)) Then
            System.Diagnostics.Process.Start(s)
        End If


    End Sub

    Private Sub ClearListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearListToolStripMenuItem.Click
        gx.ClearItems()
    End Sub
End Class
