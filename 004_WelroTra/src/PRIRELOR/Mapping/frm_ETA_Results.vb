' Shows ETA results in a two-level Janus grid: one row per technician, with that technician's log
' lines nested beneath it. The form's Load event must build the root and child tables before
' Show_Results fills them.
Namespace PRIRELOR.Mapping
Public Class frm_ETA_Results
    Private Sub frm_ETA_Results_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        'Table
        With gx.RootTable
            .Columns.Add("Tech")
            .Columns.Add("ETA")
            .Columns.Add("Miles")
        End With

        gx.AllowChildTableGroups = True
        gx.Hierarchical = True

        'Display the log lines.
        Dim grx_data As New Janus.Windows.GridEX.GridEXTable
        With grx_data
            .Columns.Add("Log").Width = 400
        End With
        ' Show_Results finds this table as ChildTables.Item(0), so it must remain the first child
        ' table.
        gx.RootTable.ChildTables.Add(grx_data)

    End Sub

    Public Sub Show_Results(ByRef lst As List(Of frm_Live_Map.Closest__Detail))
        Dim r As Janus.Windows.GridEX.GridEXRow
        '
        For Each chick As frm_Live_Map.Closest__Detail In lst
            r = gx.AddItem

            r.BeginEdit()
            'Base Colums
            r.Cells("Tech").Value = chick.Profile.per_detail.Display_Name
            ' Sharp_ETA is divided by 60 and shown with up to two decimals; for example, 1530
            ' becomes "25.5".
            r.Cells("ETA").Value = (chick.Sharp_ETA / 60D).ToString("##0.##")
            r.Cells("Miles").Value = chick.Route_Detail.travelDistance.ToString("##0.##")

            r.EndEdit()

            'Add the data.
            For Each l As String In chick.Atrail
                Dim c As Janus.Windows.GridEX.GridEXRow
                ' Adding the row with r as its parent nests each Atrail line under its
                ' technician's row.
                c = gx.AddItem(r, gx.RootTable.ChildTables.Item(0))
                c.BeginEdit()
                c.Cells("Log").Value = l
                c.EndEdit()
            Next
        Next

        gx.AutoSizeColumns()
    End Sub

End Class
End Namespace
