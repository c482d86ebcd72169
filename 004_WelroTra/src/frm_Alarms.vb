''' <summary>
''' The call board's Alarms window (Core.Alarm_Settings__Open): turns the alerts that
''' PRIRELOR.Alerts.Check_Alerts raises on or off and sets their limits in My_Settings, which is
''' sent to the server like the other user settings (header 3400).
''' </summary>
Public Class frm_Alarms
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives the whole feature on or off; buttSave_Click also turns PRIRELOR.Alerts on or off from
    ''' this box.
    ''' </summary>
    Private cbActive As New CheckBox With {.Text = "Alarms on", .AutoSize = True}
    ''' <summary>
    ''' One slot per alert: index 0 to 4 stands for Alerts_1 to Alerts_5, and the constructor and
    ''' buttSave_Click both use that same index.
    ''' </summary>
    Private cbAlert(4) As CheckBox
    Private nudAlert(4) As NumericUpDown
    Private clbLocs As New CheckedListBox With {.CheckOnClick = True, .Height = 140, .Dock = DockStyle.Fill}
    ''' <summary>
    ''' Holds the Loc_ID of each clbLocs item, added in the same order, so a checked index in
    ''' clbLocs is also the index of its ID here.
    ''' </summary>
    Private Alarm_Locs As New List(Of Long)
    Private WithEvents buttSave As New Button With {.Text = "Save", .AutoSize = True}

    Public Sub New()
        Text = "Alarms"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Dim titles() As String = {"Jobs with noone assigned, at least", "Jobs per tech, at least",
                                  "Locksmith job not taken after (minutes)", "Roadside job not taken after (minutes)",
                                  "Pick job not taken after (minutes)"}
        Dim lay As New TableLayoutPanel With {.ColumnCount = 2, .AutoSize = True, .Dock = DockStyle.Fill, .Padding = New Padding(8)}
        lay.Controls.Add(cbActive) : lay.SetColumnSpan(cbActive, 2)
        For i As Integer = 0 To 4
            cbAlert(i) = New CheckBox With {.Text = titles(i), .AutoSize = True}
            ' Alerts 1 and 2 are stored as Bytes.
            nudAlert(i) = New NumericUpDown With {.Maximum = IIf(i < 2, 255, 1440), .Width = 70}
            lay.Controls.Add(cbAlert(i)) : lay.Controls.Add(nudAlert(i))
        Next
        ' Alerts_locations lists the watched locations as "ID*"; none checked watches every location.
        Dim lblLocs As New Label With {.Text = "Only these locations (none checked = all):", .AutoSize = True}
        lay.Controls.Add(lblLocs) : lay.SetColumnSpan(lblLocs, 2)
        lay.Controls.Add(clbLocs) : lay.SetColumnSpan(clbLocs, 2)
        For Each L As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
            Alarm_Locs.Add(L.Loc_ID)
            ' An item starts checked when "*ID*" appears in the stored list once a "*" is put in
            ' front. For example, "12*7*" becomes "*12*7*", so ID 7 matches but ID 2 does not,
            ' even though "12" contains a 2. An empty list leaves every item unchecked.
            clbLocs.Items.Add(L.Loc_Name__Full, Not String.IsNullOrEmpty(My_Settings.Alerts_locations) AndAlso ("*" & My_Settings.Alerts_locations).Contains("*" & L.Loc_ID.ToString & "*"))
        Next
        lay.Controls.Add(buttSave)
        Controls.Add(lay)
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink

        With My_Settings
            cbActive.Checked = .Alerts_Active
            cbAlert(0).Checked = .Alerts_1_Active : nudAlert(0).Value = .Alerts_1_Setting
            cbAlert(1).Checked = .Alerts_2_Active : nudAlert(1).Value = .Alerts_2_Setting
            ' NumericUpDown rejects a Value outside its Minimum (0) and Maximum, so the stored
            ' minutes are clamped first; for example, 2000 is shown as 1440.
            cbAlert(2).Checked = .Alerts_3_Active : nudAlert(2).Value = Math.Max(0, Math.Min(1440, .Alerts_3_Setting))
            cbAlert(3).Checked = .Alerts_4_Active : nudAlert(3).Value = Math.Max(0, Math.Min(1440, .Alerts_4_Setting))
            cbAlert(4).Checked = .Alerts_5_Active : nudAlert(4).Value = Math.Max(0, Math.Min(1440, .Alerts_5_Setting))
        End With
    End Sub

    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        With My_Settings
            .Alerts_Active = cbActive.Checked
            .Alerts_1_Active = cbAlert(0).Checked : .Alerts_1_Setting = nudAlert(0).Value
            .Alerts_2_Active = cbAlert(1).Checked : .Alerts_2_Setting = nudAlert(1).Value
            .Alerts_3_Active = cbAlert(2).Checked : .Alerts_3_Setting = nudAlert(2).Value
            .Alerts_4_Active = cbAlert(3).Checked : .Alerts_4_Setting = nudAlert(3).Value
            .Alerts_5_Active = cbAlert(4).Checked : .Alerts_5_Setting = nudAlert(4).Value
            ' The list is rebuilt from the checked items only. Checking IDs 12 and 7 gives
            ' "12*7*", and checking none leaves it empty, which means every location.
            .Alerts_locations = ""
            For Each i As Integer In clbLocs.CheckedIndices
                .Alerts_locations &= Alarm_Locs(i).ToString & "*"
            Next
        End With
        ' The master switch takes effect at once, after the settings above have been written.
        If cbActive.Checked Then PRIRELOR.Alerts.Enable() Else PRIRELOR.Alerts.Disable()
        ' Compile runs after My_Settings has been updated, so the server receives the values just
        ' saved.
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(3400, My_Settings.Compile, "", 0, 0, 0, 0, PRIRELOR.WCF_Engine.Sections.Personnel, 0)
        Close()
    End Sub
End Class
