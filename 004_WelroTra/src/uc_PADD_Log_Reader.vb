' Lists the entries of IDSS.PADD.Logs.Process_Log in the gx grid, newest first. The load handler
' builds the five columns that Refresh_Logs fills by name, so it must run before any refresh. The
' button reloads the grid, and setFilter supplies the process filter.
Namespace PRIRELOR.PADD
Public Class uc_PADD_Log_Reader
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Refresh_Logs()
    End Sub

    Private Sub uc_PADD_Log_Reader_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        With Me.gx.RootTable
            ' The format shows tenths of a second, so entries logged within the same second still
            ' show apart.
            .Columns.Add("Date / Time").FormatString = "M/d/yyyy h:mm:ss.f tt"
            .Columns.Add("Process")
            .Columns.Add("Detail")
            .Columns.Add("PADD ID")
            .Columns.Add("Stage")
            .SortKeys.Add("Date / Time", Janus.Windows.GridEX.SortOrder.Descending)
        End With

    End Sub

    Sub Refresh_Logs()

        Me.gx.ClearItems()

        ' The length is measured before trimming, so "ab" shows every entry, while "dis" keeps
        ' only processes containing "DIS" in any case.
        Dim apply_filtering As Boolean = Me.txtFilter.Text.Length > 2
        Dim F = Me.txtFilter.Text.ToUpper.Trim

        For Each itm In IDSS.PADD.Logs.Process_Log

            If apply_filtering = False OrElse itm.Process.ToUpper.Contains(F) Then
                With Me.gx.AddItem

                    .BeginEdit()

                    .Cells("Date / Time").Value = itm.DT
                    .Cells("Process").Value = itm.Process
                    .Cells("Detail").Value = itm.Detail
                    .Cells("PADD ID").Value = itm.PADDID
                    .Cells("Stage").Value = itm.Stage

                    .EndEdit()

                End With
            End If
        Next

        Me.gx.AutoSizeColumns()

    End Sub

    Friend Sub setFilter(ByVal target_Filter As String)
        ' Only sets the text; the grid changes on the next Refresh_Logs.
        Me.txtFilter.Text = target_Filter
    End Sub

End Class
End Namespace
