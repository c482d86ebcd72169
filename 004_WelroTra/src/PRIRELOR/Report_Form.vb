' Builds a simple modal report window around a bound GridEX grid with an Export menu entry. Create
' must be called before Show or Export_GX, since both use the form and grid it makes. No data
' source is set here, so callers must fill gx themselves.
Namespace PRIRELOR
Public Class Report_Form
    Public gx As Janus.Windows.GridEX.GridEX
    Public frm As Form
    Public Sub Create(title As String, Columns() As String, Optional width As Integer = 600, Optional height As Integer = 600)
        frm = New Form
        frm.Width = width
        frm.Height = height
        gx = New Janus.Windows.GridEX.GridEX
        gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        frm.Controls.Add(gx)
        Dim m As New MenuStrip
        frm.Controls.Add(m)
        m.Items.Add("Export", Nothing, Sub() Export_GX())
        frm.Text = title
        gx.Dock = DockStyle.Fill
        gx.EditMode = Janus.Windows.GridEX.EditMode.EditOn
        gx.GroupByBoxVisible = False
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim c As Janus.Windows.GridEX.GridEXColumn
        For Each cx As String In Columns
            ' Empty or Nothing column names are skipped rather than added as blank columns.
            If String.IsNullOrEmpty(cx) = False Then
                c = New Janus.Windows.GridEX.GridEXColumn(cx)
                gx.RootTable.Columns.Add(c)
            End If
        Next
    End Sub

    Public Sub Show()
        frm.ShowDialog()
    End Sub
    Private Sub Export_GX()
        ' The window title is reused for the export, prefixed with "Report ".
        Export_PHASEOUT.v2(gx, "Report " & frm.Text, frm.Text, "", False, False, False, False)
    End Sub
End Class
End Namespace
