' Handles the map editor's top-bar actions: publishing the selected location's map, and exporting
' or importing the selected map as a JSON .pjmap file. Publishing is rate-limited by a timestamp
' file in Paths.Data that records when the next publish is allowed. Import replaces Selected_Map,
' clears the zone selection and redraws the screen.
Imports System.IO
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_Map_Editor_v2
    Inherits System.Windows.Forms.Form

    Private Const FILE_TAG As String = "frm_Map_Editor_v2"

#Region "Top Bar"
    Private Sub buttShowSettings_Click(sender As Object, e As EventArgs)
        SplitContainer1.Panel1.Width = 40
    End Sub
    Private Sub buttShow_All_Click(sender As Object, e As EventArgs)
        SplitContainer1.Panel1Collapsed = False
    End Sub

    Private Sub buttPublishMap_Click(sender As Object, e As EventArgs) Handles buttPublishMap.Click
        ' Pending edits are saved before the publish request is sent.
        Save_Changes()

        Dim end_time As Date
        If File.Exists(Paths.Data & "mapupdate.dat") Then
            end_time = Date_TS.Set_SDT(File.ReadAllText(Paths.Data & "mapupdate.dat"))
        Else
            ' With no timestamp file, the limit is set ten minutes in the past, so the first
            ' publish always goes through.
            end_time = Now.AddMinutes(-10)
        End If

        If Now > end_time Then
            Send_Data__Phaseout(F_Types.Publish_Map, Selected_Location.Loc_ID, Sections.Location_Settings, my_Page_ID, Nothing, Nothing, Nothing)
            MessageBox.Show("This map is now requiring all users to internally update this map to its latest version.", "Publish Map")
            ' Records a 30-minute cooldown: publishing at 10:00 blocks further publishing until
            ' 10:30.
            File.WriteAllText(Paths.Data & "mapupdate.dat", Date_TS.Get_SDT(Now.AddMinutes(30)))
        Else
            ' Shows the remaining wait in whole seconds; at 10:29:00 with a 10:30:00 limit this
            ' reports 60.
            MessageBox.Show("You still have another " & DateDiff(DateInterval.Second, Now, end_time) & " seconds left before being able to publish again", "Publish Map")
        End If
    End Sub

    Private Sub buttExport_Json_Click(sender As Object, e As EventArgs) Handles buttExport_Json.Click
        Try
            Using Export_Json As New SaveFileDialog
            Export_Json.Filter = "Pulsar Map File (*.pjmap)|*.pjmap"
            If Export_Json.ShowDialog <> DialogResult.OK Then
            Else
                ' Serializes the whole Selected_Map with Json.NET's default settings.
                File.WriteAllText(Export_Json.FileName, JsonConvert.SerializeObject(Selected_Map))
                MessageBox.Show("Map Exported")
            End If
            End Using
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Export Map", FILE_TAG, False)
        End Try
    End Sub
    Private Sub buttImport_Json_Click(sender As Object, e As EventArgs) Handles buttImport_Json.Click
        Try

            Using Import_Json As New OpenFileDialog
            Import_Json.Filter = "Pulsar Map File (*.pjmap)|*.pjmap"
            If Import_Json.ShowDialog <> DialogResult.OK Then
            Else
                Dim token = File.ReadAllText(Import_Json.FileName)

                lblSelected_Zone.Text = "Select a Zone"
                lblSelected_Zone.BackColor = Color.WhiteSmoke

                ' The zone selection is cleared before the map is replaced.
                Proly_Deselect()
                Selected_Zone = Nothing
                Selected_Map = JsonConvert.DeserializeObject(Of Zone_Map__Detail)(token)
                ' The imported map's Loc_ID is overwritten so it belongs to the location currently
                ' being edited.
                Selected_Map.Loc_ID = Selected_Location.Loc_ID

                ' The import is flagged as unsaved changes, and the screen is then rebuilt from
                ' the new map.
                Changes_Made()
                Reset_Screen__GO()

            End If
            End Using
        Catch ex As Exception

            ' Read or parse failures are logged with FILE_TAG and are not rethrown.
            Loggingx.Logger.Record(ex, "Import Map", FILE_TAG, False)
        End Try
    End Sub
#End Region

End Class
