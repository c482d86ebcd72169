' Shows and edits the zone list of one location, which the location object keeps as a single
' '*'-delimited string in Zone_Details. Refresh_Screen splits that string into rows of lvZones,
' and selecting a row copies it into the edit controls through Display_Zone. The add, update and
' delete buttons change only the list view. buttSaveScreen rebuilds the string from every row,
' writes it back to the location and sends the compiled location to the server. Selected_List
' holds the row being edited and is shared by the selection, update and delete handlers.
Imports WelroTra.PRIRELOR.Location
Public Class frm_Location_Zones
    Private Sub frm_Location_Zones_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    End Sub

    Private Sub frm_Location_Zones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The target-location box and its label are shown only when the current user's JobTitle
        ' equals 100; for anyone else they are hidden.
        If My_Settings.MeMe.JobTitle = 100 Then
            txtTargetLoc.Visible = True
            lblTargetLoc.Visible = True
        Else
            txtTargetLoc.Visible = False
            lblTargetLoc.Visible = False
        End If
        ' With the alternate map the first panel is collapsed, and the map URL below gets an extra
        ' "&map=b" parameter.
        If alt_map Then
            SplitContainer1.Panel1Collapsed = True
        End If
        Refresh_Screen()
        ' Refresh_Screen runs before this line and returns early when Selected_Location is
        ' Nothing, but this line reads Selected_Location.ID_Num with no such check.
        WebBrowser1.Navigate("http://mapping.example/apps/mapmaker/mapmaker.aspx?locid=" & Selected_Location.ID_Num & "&sid=YOUR_MAP_SID" & IIf(alt_map, "&map=b", ""))
    End Sub
    ''' <summary>
    ''' This is the location passed to the constructor; Save writes the rebuilt Zone_Details back
    ''' into it.
    ''' </summary>
    Dim Selected_Location As PRIRELOR.Location.Location__Detail = Nothing
    Dim alt_map As Boolean

    Public Sub New(ByRef Loc As PRIRELOR.Location.Location__Detail, ByVal other_map As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selected_Location = Loc
        alt_map = other_map
    End Sub
    ''' <summary>
    ''' Each zone record has twelve '*'-terminated fields followed by one more '*', the layout
    ''' buttSaveScreen writes. In the stored string the pick flag is field 10, but in the list view
    ''' it is column 4.
    ''' </summary>
    Public Sub Refresh_Screen()
        If IsNothing(Selected_Location) Then Exit Sub
        Dim ZONE_DATA As String = Selected_Location.Zone_Details
        ' An empty Zone_Details returns before lvZones is cleared, so rows already in the list
        ' stay.
        If ZONE_DATA = "" Then Exit Sub

        lvZones.Items.Clear()
        ' The loop ends only once the CutIt calls have consumed all of ZONE_DATA, so every record
        ' must have the full number of fields.
        While ZONE_DATA <> ""
            Dim temp_name As String
            Dim temp_accounts As String
            Dim temp_public As String
            Dim temp_locksmith As String
            Dim temp_pick As String
            Dim temp_eta As String
            Dim temp_price As String
            Dim temp_message As String
            Dim temp_core_times As String
            Dim temp_LS_times As String
            Dim temp_target_loc As String
            Dim temp_sub_name As String

            temp_name = CutIt(ZONE_DATA, "*")
            temp_accounts = CutIt(ZONE_DATA, "*")
            temp_public = CutIt(ZONE_DATA, "*")
            temp_locksmith = CutIt(ZONE_DATA, "*")
            temp_eta = CutIt(ZONE_DATA, "*")
            temp_price = CutIt(ZONE_DATA, "*")
            temp_message = CutIt(ZONE_DATA, "*")
            temp_core_times = CutIt(ZONE_DATA, "*")
            temp_LS_times = CutIt(ZONE_DATA, "*")
            ' The pick flag is read from the tenth position here, even though it is added as the
            ' fourth subitem below.
            temp_pick = CutIt(ZONE_DATA, "*")
            temp_target_loc = CutIt(ZONE_DATA, "*")
            temp_sub_name = CutIt(ZONE_DATA, "*")


            ' A record with an empty pick field gets the locksmith flag as its pick value.
            If temp_pick = "" Then temp_pick = temp_locksmith
            Dim itm As New ListViewItem(temp_name)
            itm.SubItems.Add(temp_accounts)
            itm.SubItems.Add(temp_public)
            itm.SubItems.Add(temp_locksmith)
            itm.SubItems.Add(temp_pick)
            itm.SubItems.Add(temp_eta)
            itm.SubItems.Add(temp_price)
            itm.SubItems.Add(temp_message)
            itm.SubItems.Add(temp_core_times)
            itm.SubItems.Add(temp_LS_times)
            itm.SubItems.Add(temp_target_loc)
            itm.SubItems.Add(temp_sub_name)

            ' This call consumes the extra '*' that ends each record, so the next pass starts at
            ' the next zone's name; its result is not used.
            temp_sub_name = CutIt(ZONE_DATA, "*")
            lvZones.Items.Add(itm)

        End While

    End Sub

    Private Sub buttClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClear.Click
        Clear_Screen()
    End Sub
    ''' <summary>
    ''' All four time pickers are reset to 11:00, so start equals end, which is the same "no range"
    ''' value Add and Update store when a range box is unchecked.
    ''' </summary>
    Private Sub Clear_Screen()
        buttAddNew.Enabled = True
        txtNameofZone.Text = ""
        cbNoAccount.Checked = False
        cbNoCore.Checked = False
        cbNoLocksmith.Checked = False
        cbNoPick.Checked = False
        dtpCore_Start.Value = "1/1/2000 11:00"
        dtpCore_End.Value = "1/1/2000 11:00"
        dtpLS_Start.Value = "1/1/2000 11:00"
        dtpLS_End.Value = "1/1/2000 11:00"
        txtAddedETA.Text = ""
        txtAddedPrice.Text = ""
        txtMessage.Text = ""
        txtTargetLoc.Text = ""
        txtSubName.Text = ""
        cbTimeRange1.Checked = False
        cbTimeRange2.Checked = False
    End Sub

    ''' <summary>
    ''' Adds a row from the edit controls in list-view column order. Unlike Update, it does not trim
    ''' the target location or sub-name.
    ''' </summary>
    Private Sub buttAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddNew.Click
        Dim itm As New ListViewItem(txtNameofZone.Text)
        ' Each "No..." box that is checked stores "N", otherwise "Y". cbNoCore fills column 2, the
        ' field Refresh_Screen reads as public.
        itm.SubItems.Add(IIf(cbNoAccount.Checked, "N", "Y"))
        itm.SubItems.Add(IIf(cbNoCore.Checked, "N", "Y"))
        itm.SubItems.Add(IIf(cbNoLocksmith.Checked, "N", "Y"))
        itm.SubItems.Add(IIf(cbNoPick.Checked, "N", "Y"))
        itm.SubItems.Add(txtAddedETA.Text)
        itm.SubItems.Add(txtAddedPrice.Text)
        itm.SubItems.Add(txtMessage.Text.Replace("*", ""))
        If cbTimeRange1.Checked Then
            ' Minutes are not zero-padded, so a 9:05 to 17:30 range is stored as "9:5-17:30".
            itm.SubItems.Add(dtpCore_Start.Value.Hour & ":" & dtpCore_Start.Value.Minute & "-" & dtpCore_End.Value.Hour & ":" & dtpCore_End.Value.Minute)
        Else
            ' An unchecked range is stored as "11:00-11:00". Display_Zone treats equal start and
            ' end as unchecked.
            itm.SubItems.Add("11:00-11:00")
        End If
        If cbTimeRange2.Checked Then
            itm.SubItems.Add(dtpLS_Start.Value.Hour & ":" & dtpLS_Start.Value.Minute & "-" & dtpLS_End.Value.Hour & ":" & dtpLS_End.Value.Minute)
        Else
            itm.SubItems.Add("11:00-11:00")
        End If

        itm.SubItems.Add(txtTargetLoc.Text)

        itm.SubItems.Add(txtSubName.Text)
        lvZones.Items.Add(itm)
    End Sub

    ''' <summary>
    ''' Fields are written in the stored-string order, not the column order: column 4 (pick) goes
    ''' after the two time ranges. The fields that can be typed freely have '*' removed so they
    ''' cannot break the delimiting.
    ''' </summary>
    Private Sub buttSaveScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSaveScreen.Click
        Dim ZONE_DATA As String = ""

        For Each itm As ListViewItem In lvZones.Items
            ZONE_DATA &= itm.SubItems(0).Text.Replace("*", "") & "*" 'Name
            ZONE_DATA &= itm.SubItems(1).Text & "*" 'Account
            ZONE_DATA &= itm.SubItems(2).Text & "*" 'Public
            ZONE_DATA &= itm.SubItems(3).Text & "*" 'LS
            ZONE_DATA &= itm.SubItems(5).Text.Replace("*", "") & "*" 'ETA
            ZONE_DATA &= itm.SubItems(6).Text.Replace("*", "") & "*" 'Price
            ZONE_DATA &= itm.SubItems(7).Text & "*" 'Message
            ZONE_DATA &= itm.SubItems(8).Text & "*" 'Core
            ZONE_DATA &= itm.SubItems(9).Text & "*" 'LS
            ZONE_DATA &= itm.SubItems(4).Text & "*" 'Pick
            ZONE_DATA &= itm.SubItems(10).Text.Replace("*", "") & "*" 'Target Location
            ZONE_DATA &= itm.SubItems(11).Text.Replace("*", "") & "*" 'Subname
            ' Record terminator; Refresh_Screen's extra CutIt call consumes it.
            ZONE_DATA &= "*"
        Next
        ' The rebuilt string replaces Zone_Details before Compile_v5 runs, so the data sent to the
        ' server includes these edits.
        Selected_Location.Zone_Details = ZONE_DATA
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(5000, Selected_Location.Compile_v5(), "", 0, 0, Selected_Location.Loc_ID, 0, PRIRELOR.WCF_Engine.Sections.Location_Settings, 0)

        ' This message is shown after Send_Data__Phaseout returns; no result of that call is
        ' checked here.
        MsgBox("Update Sent to Server", MsgBoxStyle.Information, "Save Update")
    End Sub
    ''' <summary>
    ''' Rewrites the Selected_List row in place. The button is enabled only after a selection and
    ''' disabled again after a delete, which keeps Selected_List pointing at a row that still
    ''' exists.
    ''' </summary>
    Private Sub buttUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttUpdate.Click
        Dim itm As ListViewItem = Selected_List
        itm.SubItems(0).Text = txtNameofZone.Text
        itm.SubItems(1).Text = IIf(cbNoAccount.Checked, "N", "Y")
        itm.SubItems(2).Text = IIf(cbNoCore.Checked, "N", "Y")
        itm.SubItems(3).Text = IIf(cbNoLocksmith.Checked, "N", "Y")
        itm.SubItems(4).Text = IIf(cbNoPick.Checked, "N", "Y")
        itm.SubItems(5).Text = txtAddedETA.Text
        itm.SubItems(6).Text = txtAddedPrice.Text
        itm.SubItems(7).Text = txtMessage.Text.Replace("*", "")
        If cbTimeRange1.Checked Then
            itm.SubItems(8).Text = dtpCore_Start.Value.Hour & ":" & dtpCore_Start.Value.Minute & "-" & dtpCore_End.Value.Hour & ":" & dtpCore_End.Value.Minute
        Else
            itm.SubItems(8).Text = "11:00-11:00"
        End If
        If cbTimeRange2.Checked Then
            itm.SubItems(9).Text = dtpLS_Start.Value.Hour & ":" & dtpLS_Start.Value.Minute & "-" & dtpLS_End.Value.Hour & ":" & dtpLS_End.Value.Minute
        Else
            itm.SubItems(9).Text = "11:00-11:00"
        End If

        itm.SubItems(10).Text = txtTargetLoc.Text.Trim
        itm.SubItems(11).Text = txtSubName.Text.Trim
        itm = Nothing

    End Sub
    Dim Selected_List As ListViewItem
    ''' <summary>
    ''' The event also fires when the selection is cleared; that case exits and leaves Selected_List
    ''' and the controls unchanged.
    ''' </summary>
    Private Sub lvZones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvZones.SelectedIndexChanged
        If lvZones.SelectedItems.Count = 0 Then Exit Sub
        Selected_List = lvZones.SelectedItems(0)
        Display_Zone()
        buttUpdate.Enabled = True
    End Sub
    ''' <summary>
    ''' Loads the selected row into the edit controls. It is the reverse of Update, except the time
    ''' columns are split back into start and end values.
    ''' </summary>
    Private Sub Display_Zone()
        Dim temp_string As String
        Dim temp_min As String
        Dim temp_max As String
        Dim itm As ListViewItem = Selected_List
        txtNameofZone.Text = itm.SubItems(0).Text
        cbNoAccount.Checked = IIf(itm.SubItems(1).Text = "N", True, False)
        cbNoCore.Checked = IIf(itm.SubItems(2).Text = "N", True, False)
        cbNoLocksmith.Checked = IIf(itm.SubItems(3).Text = "N", True, False)
        cbNoPick.Checked = IIf(itm.SubItems(4).Text = "N", True, False)
        txtAddedETA.Text = itm.SubItems(5).Text
        txtAddedPrice.Text = itm.SubItems(6).Text
        txtMessage.Text = itm.SubItems(7).Text
        temp_string = itm.SubItems(8).Text
        ' CutIt takes the part before '-', leaving the end time in temp_string. For "9:5-17:30",
        ' temp_min is "1/1/2000 9:5" and temp_max is "1/1/2000 17:30".
        temp_min = "1/1/2000 " & CutIt(temp_string, "-")
        temp_max = "1/1/2000 " & temp_string
        dtpCore_Start.Value = temp_min
        dtpCore_End.Value = temp_max
        ' The box is ticked only when the two strings differ, so "11:00-11:00", or any real range
        ' whose start and end are the same, reloads as unchecked.
        cbTimeRange1.Checked = Not temp_min = temp_max

        temp_string = itm.SubItems(9).Text
        temp_min = "1/1/2000 " & CutIt(temp_string, "-")
        temp_max = "1/1/2000 " & temp_string
        dtpLS_Start.Value = temp_min
        dtpLS_End.Value = temp_max
        cbTimeRange2.Checked = Not temp_min = temp_max


        txtTargetLoc.Text = itm.SubItems(10).Text
        txtSubName.Text = itm.SubItems(11).Text
        itm = Nothing
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then removes only the first selected row.
    ''' </summary>
    Private Sub buttDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttDelete.Click
        If lvZones.SelectedItems.Count = 0 Then Exit Sub
        If MessageBox.Show("Delete " & lvZones.SelectedItems(0).Text & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            lvZones.SelectedItems(0).Remove()
            ' Selected_List and the Update button are cleared so Update cannot write to the
            ' removed row.
            Selected_List = Nothing
            buttUpdate.Enabled = False
        End If
    End Sub

    Private Sub frm_Location_Zones_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' The time pickers can be edited only while their range box is ticked. Unticking does not
    ''' reset their values, but Add and Update then ignore them.
    ''' </summary>
    Private Sub cbTimeRange1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTimeRange1.CheckedChanged
        If cbTimeRange1.Checked Then
            dtpCore_End.Enabled = True
            dtpCore_Start.Enabled = True
        Else
            dtpCore_End.Enabled = False
            dtpCore_Start.Enabled = False
        End If
    End Sub

    Private Sub cbTimeRange2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTimeRange2.CheckedChanged
        If cbTimeRange2.Checked Then
            dtpLS_End.Enabled = True
            dtpLS_Start.Enabled = True
        Else
            dtpLS_End.Enabled = False
            dtpLS_Start.Enabled = False
        End If
    End Sub
End Class
