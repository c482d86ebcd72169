''' <summary>
''' Lets the user view and change the application's settings, which are kept in three places:
''' My.Settings, the My_Settings object and PRIRELOR.Settingsx. Load copies those values into the
''' controls, and most edits stay in the controls until Save copies them back. Save stores
''' My.Settings locally and sends the compiled My_Settings to the server under header 3400; the
''' reply comes back through Connection__Response, which re-enables the Save button. Some controls
''' write and save at once, such as the TTL mode, zones, zoom, screen scaling, font size, station ID
''' and the reset buttons. Event handlers for server replies and map verification are attached in
''' Load and removed when the form closes; handlers for the account and personnel resets are
''' attached per click and removed when the reset finishes or the form closes.
''' </summary>
Public Class frm_Settings_v3
    ''' <summary>
    ''' Set by the call-list reset button and cleared again by Save; nothing else in this form reads
    ''' it.
    ''' </summary>
    Private Reset_CallList As Boolean = False
    ''' <summary>
    ''' Decides whether closing asks for confirmation. It is set by the encryption toggle and the
    ''' call-search reset, and only Changes_Saved clears it.
    ''' </summary>
    Private Changes_Made As Boolean = False
    Private my_ID As Byte

    Private Sub frm_Settings_v3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_settings
        Call PRIRELOR.Core.setDefault_Font(Me)

        cbTTLMode.Checked = My.Settings.TTL_Mode
        ' The TTS setup button is shown only while TTL mode is on. cbTTLMode_CheckedChanged keeps
        ' the two in step after load.
        buttTTL.Visible = cbTTLMode.Checked

        cbNoMax.Checked = My.Settings.Settings__Disable_Max_New_Call

        Try
            ' Maps the active connection index to a label: 0, 1 and 2 get names and any other
            ' value shows "Other". The button text is set only here, so switching connections does
            ' not update it.
            Select Case IP_Active_Now
                Case 0
                    buttChangeConnection.Text = "Primary"
                Case 1
                    buttChangeConnection.Text = "Secondary"
                Case 2
                    buttChangeConnection.Text = "Tertiary"
                Case Else
                    buttChangeConnection.Text = "Other"

            End Select
        Catch

        End Try

        lblCurrentVersion.Text = "Pulsar Version " & PRIRELOR.Versioning.Current_Version & PRIRELOR.Versioning.Current_Version_Varient

        cbWatchActive.Checked = My.Settings.Watch__Active_Techs
        cbDisableChat.Checked = My_Settings.Disable_Chat

        ' There is no Case Else. A stored size outside the three known sizes leaves cmbSize with
        ' its designer text.
        Select Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size
            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Small
                cmbSize.Text = "Small"
            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Medium
                cmbSize.Text = "Medium"
            Case PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Large
                cmbSize.Text = "Large"
        End Select

        cbShowDisabledLocations.Checked = PRIRELOR.Core.Include_Disabled_Locationas

        cbMapPoint.Checked = My_Settings.MapPoint
        cbDisableEncode.Checked = My_Settings.Disable_Encryption
        cbDisablePopup.Checked = My_Settings.Disable_Popup
        cbPromptAccount.Checked = My_Settings.Prompt_Account
        cbNewMap.Checked = My.Settings.New_Map
        cbUseNewTJ.Checked = My_Settings.Check_Setting(strucMy_Settings.Setting_Options.TimeZone_Adj)
        cbViewFullAreaNames.Checked = My_Settings.Area_View_Full
        cbDisableSound.Checked = My_Settings.Disable_Sound
        cbDisableReferral.Checked = My_Settings.Disable_Req_Referral
        cbWirelessMode.Checked = My_Settings.WirelessMode
        cbDisableGPS.Checked = My_Settings.Disable_Req_GPS
        txtStationID.Text = My_Settings.StationID
        cbExportCSV.Checked = My_Settings.Excel_SVC_Export
        cbSee_Assignments.Checked = My_Settings.See_Assignments
        cbZoneView.Checked = My_Settings.Check_Setting(strucMy_Settings.Setting_Options.View_ZoneName)
        cbTechColors.Checked = My_Settings.Check_Setting(strucMy_Settings.Setting_Options.Tech_Colors)

        ' The two radio buttons mirror one boolean. The font-size group can be used only while
        ' screen scaling support is off.
        If PRIRELOR.Settingsx.Core_Settings.ScreenScalingSupport Then
            rbScreenScaling_Yes.Checked = True
            rbScreenScaling_No.Checked = False
            gbPulsarScaling.Enabled = False
        Else
            rbScreenScaling_Yes.Checked = False
            rbScreenScaling_No.Checked = True
            gbPulsarScaling.Enabled = True
        End If

        cbNewAudio.Checked = My_Settings.Check_Setting(strucMy_Settings.Setting_Options.New_Audio)
        cbFloatingMap.Checked = My.Settings.Map_Windowed
        cbETAFullSend.Checked = My.Settings.ETA__Full_Send
        cbNoZoneLines.Checked = My.Settings.Disable_Map_Lines

        cbSeeNames.Checked = My_Settings.View_Tech_Names
        cbInclude_All_Messages.Checked = My_Settings.Include_All_Messages
        cbShowFlaggedMessages.Checked = My_Settings.Messages__Show_Only_Filtered

        ' TrackBar.Value throws ArgumentOutOfRangeException if the stored zoom level lies outside
        ' the bar's Minimum..Maximum range.
        tbAlt.Value = My.Settings.Stored_Map_ZoomLevel
        ' Setting Value in code raises ValueChanged but not Scroll, so the label has to be
        ' refreshed here by hand.
        Refresh_Label()
        ' Setting Checked here can raise cbNoZones_CheckedChanged, which only writes back and
        ' saves the same value.
        cbNoZones.Checked = My.Settings.Disable__Map_Zones

        ' FromArgb(Integer) reads the alpha from the top byte, so a stored 0 gives a fully
        ' transparent black button.
        buttBackColor.BackColor = System.Drawing.Color.FromArgb(My_Settings.CallList_Color)

        ' These subscriptions are removed in FormClosing. If they stayed, the events would keep
        ' calling into the closed form, where Me.Invoke fails.
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler PRIRELOR.Mapping.Map_Manager.Verification_Finished, AddressOf Mapping__Finished
        AddHandler PRIRELOR.Mapping.Map_Manager.Verification_Update, AddressOf Mapping__Update

    End Sub

    Private Sub frm_Settings_v3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Changes_Made Then
            ' Any answer other than Yes (No, Cancel or closing the box) cancels the close and
            ' keeps the handlers attached. That way a form that stays open still gets the save
            ' reply.
            If MessageBox.Show("All changes will be lost unless you save them.  Are you sure you want to close settings?", "Settings", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Error) <> DialogResult.Yes Then
                e.Cancel = True
            Else
                RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
                RemoveHandler PRIRELOR.Mapping.Map_Manager.Verification_Finished, AddressOf Mapping__Finished
                RemoveHandler PRIRELOR.Mapping.Map_Manager.Verification_Update, AddressOf Mapping__Update
            End If
        Else
            RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Response
            RemoveHandler PRIRELOR.Mapping.Map_Manager.Verification_Finished, AddressOf Mapping__Finished
            RemoveHandler PRIRELOR.Mapping.Map_Manager.Verification_Update, AddressOf Mapping__Update
        End If

    End Sub

    Private Sub frm_Settings_v3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The reset handlers are attached only when a reset button is clicked. Removing a delegate
        ' that was never added does nothing, so these lines are harmless when no reset ran.
        RemoveHandler PRIRELOR.Accounts.PB_Finished, AddressOf Accounts_Reset__Finished
        RemoveHandler PRIRELOR.Accounts.PB_Setup, AddressOf Accounts_Reset__PB_Setup
        RemoveHandler PRIRELOR.Accounts.PB_Tick, AddressOf Accounts_Reset__PB_Tick
        RemoveHandler PRIRELOR.Personnel.Mgr.PB_Finished, AddressOf Personnel_Reset__Finished
        RemoveHandler PRIRELOR.Personnel.Mgr.PB_Setup, AddressOf Personnel_Reset__PB_Setup
        RemoveHandler PRIRELOR.Personnel.Mgr.PB_Tick, AddressOf Personnel_Reset__PB_Tick
    End Sub

    Private Sub cbAreaView_Click(sender As Object, e As EventArgs)
        Changes_Made = True
    End Sub

    Private Sub Connection__Response(r As PRIRELOR.WCF_Engine.Request_Details)
        ' Only replies for the Personnel section are handled. Me.Invoke runs the action on the
        ' form's UI thread and blocks the caller until it finishes.
        If r.Section = PRIRELOR.WCF_Engine.Sections.Personnel Then
            Me.Invoke(New PRIRELOR.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})

        End If

    End Sub

    Private Sub Connection__Response__Action(ByVal r As PRIRELOR.WCF_Engine.Request_Details)

        ' Only header 3400 is handled, the one buttSave_Click sends. A true result restores the
        ' button for another save, and a false one invites a retry. In both cases the button is
        ' enabled again. Changes_Made is not cleared here.
        Select Case r.header
            Case 3400
                If r.Result_to_Boolean Then
                    buttSave.Text = "Save"
                Else
                    buttSave.Text = "Error, Try again"
                End If
                buttSave.Enabled = True

        End Select

    End Sub

    Private Sub cbDisableEncode_MouseUp(sender As Object, e As MouseEventArgs) Handles cbDisableEncode.MouseUp
        ' Checked is read as the state the user just chose. Turning encryption back on needs no
        ' prompt and rewrites the stored files at once, before Save is pressed.
        If cbDisableEncode.Checked = False Then
            My_Settings.Disable_Encryption = False
            zBoot_Save_Everything()
        Else
            If MessageBox.Show("**WARNING** Disabling the encryption will save all stored data in a clear text format.  NOT RECOMMENDED." & vbNewLine & vbNewLine & _
                        "Are you sure you want to disable the encryption?", "Disable Encryption", MessageBoxButtons.YesNo,
                        MessageBoxIcon.Warning) = DialogResult.Yes Then
                ' The new setting takes effect on disk immediately through zBoot_Save_Everything,
                ' not only when Save is pressed.
                My_Settings.Disable_Encryption = True
                zBoot_Save_Everything()
            Else
                ' Declining puts the box back and leaves before Changes_Made is set, so nothing
                ' counts as changed.
                cbDisableEncode.Checked = False
                Exit Sub
            End If
        End If

        Changes_Made = True
    End Sub


    ''' <summary>
    ''' Its Download_Complete event sets Update_File_Complete, and Update_Maps_Download polls that
    ''' flag.
    ''' </summary>
    Private WithEvents Update_File_Downloader As New cls_Downloader
    Public Sub Update_File_Downloader_Download_Complete() Handles Update_File_Downloader.Download_Complete
        Update_File_Complete = True
    End Sub

    ''' <summary>
    ''' These two flags are the only signal between the downloader events, the wait loop and the
    ''' caller. They are reset at the start of each download.
    ''' </summary>
    Private Update_File_Complete As Boolean = False
    Private Update_File_Failed As Boolean = False
    ''' <summary>
    ''' Downloads the map for location iLoc into Map_Path as the map name plus "_" and, on success,
    ''' swaps it in for the current map file. The result is reported only through
    ''' Update_File_Complete and Update_File_Failed.
    ''' </summary>
    Private Sub Update_Maps_Download(ByVal iLoc As Integer)
        Try
            Try
                ' A leftover temporary file from an earlier attempt is removed first. Kill throws
                ' when the file does not exist, and that is ignored.
                Kill(My.Settings.Map_Path & Locs.Location(iLoc).Map_Name & "_")
            Catch

            End Try

            Update_File_Complete = False
            Update_File_Failed = False

            Update_File_Downloader.FileName = Locs.Location(iLoc).Map_Name
            Update_File_Downloader.Start()


            ' Every minute the user is asked whether to keep waiting. wait_time is reset after the
            ' answer. Example: a download started at 10:00 prompts at 10:01, and if the user
            ' answers Yes at 10:01:30 the next prompt comes about 10:02:30.
            Dim wait_time As Date = Now.AddMinutes(1)
            Do Until Update_File_Complete Or Update_File_Failed
                ' DoEvents keeps the form responsive and lets the downloader's event run while
                ' this loop spins. Other handlers of this form can also run during the wait.
                Application.DoEvents()

                If Now > wait_time Then
                    If MsgBox("File has been downloading for over 60 seconds.  If you are using high-speed internet then your connection might of been Interrupted." & vbNewLine & vbNewLine & "Continue?", MsgBoxStyle.YesNo, "Download Map") = MsgBoxResult.No Then
                        Update_File_Failed = True
                    End If
                    wait_time = Now.AddMinutes(1)
                End If

            Loop

            ' The old map is deleted first because Rename throws if the target already exists. If
            ' the rename fails, the download counts as failed and the temporary file is left in
            ' place.
            If Update_File_Complete Then
                Try
                    Kill(My.Settings.Map_Path & Locs.Location(iLoc).Map_Name)
                Catch e As Exception

                End Try
                Try
                    Rename(My.Settings.Map_Path & Locs.Location(iLoc).Map_Name & "_", My.Settings.Map_Path & Locs.Location(iLoc).Map_Name)
                Catch e As Exception
                    Update_File_Failed = True
                    Exit Sub
                End Try
                Try
                    Kill(My.Settings.Map_Path & Locs.Location(iLoc).Map_Name & "_")
                Catch e As Exception

                End Try

            ElseIf Update_File_Failed Then

            End If

        Catch
            ' Any other exception also counts as a failed download, for example an iLoc outside
            ' the Locs.Location range.
            Update_File_Failed = True
        End Try

    End Sub

    ''' <summary>
    ''' Each preview button plays one named sound through PRIRELOR.Audio, using the same names the
    ''' rest of the program passes to Play_Sound.
    ''' </summary>
    Private Sub buttSound_CDU_Click(sender As Object, e As EventArgs) Handles buttSound_CDU.Click
        PRIRELOR.Audio.Play_Sound("CDU")
    End Sub
    Private Sub buttSound_JS_Click(sender As Object, e As EventArgs) Handles buttSound_JS.Click
        PRIRELOR.Audio.Play_Sound("JS")
    End Sub
    Private Sub buttSound_Tire_Click(sender As Object, e As EventArgs) Handles buttSound_Tire.Click
        PRIRELOR.Audio.Play_Sound("Tire")
    End Sub
    Private Sub buttSound_Gas_Click(sender As Object, e As EventArgs) Handles buttSound_Gas.Click
        PRIRELOR.Audio.Play_Sound("Gas")
    End Sub
    Private Sub buttSound_Pick_Click(sender As Object, e As EventArgs) Handles buttSound_Pick.Click
        PRIRELOR.Audio.Play_Sound("Pick")
    End Sub

    ''' <summary>
    ''' The station ID is written to My_Settings when focus leaves the box, trimmed of spaces. Save
    ''' does not read this box again, so this is the only path that stores it. A disabled box is
    ''' ignored.
    ''' </summary>
    Private Sub txtStationID_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStationID.Leave
        If txtStationID.Enabled = True Then
            My_Settings.StationID = txtStationID.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' Clears the saved order and width of every call-search column. The change reaches the server
    ''' only through the next Save, which sends the compiled My_Settings.
    ''' </summary>
    Private Sub buttResetCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttResetCS.Click
        Dim i As Byte

        ' Both arrays are indexed from 0 to the upper bound of CallSearch_Width, so
        ' CallSearch_Order must be at least that long. Because i is a Byte, an upper bound of 255
        ' or more overflows.
        For i = 0 To My_Settings.CallSearch_Width.GetUpperBound(0)
            My_Settings.CallSearch_Order(i) = 0
            My_Settings.CallSearch_Width(i) = 0
        Next

        My_Settings.Search_Columns = ""

        Changes_Made = True

        MsgBox("Your call search header order has been reset.", MsgBoxStyle.OkOnly, "Header Order")
    End Sub

    ''' <summary>
    ''' Picking a background applies it to the call manager at once. This form does not persist the
    ''' choice, and any unknown name falls back to LightBlue, the same as "Default".
    ''' </summary>
    Private Sub cmbBackground_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBackground.SelectedIndexChanged
        Select Case cmbBackground.Text
            Case "Default"
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.LightBlue

            Case "Ocean Blue"
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.FromArgb(150, 220, 250)
            Case "Notebook Yellow"
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.FromArgb(250, 250, 170)
            Case "Lavender"
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.FromArgb(230, 195, 255)
            Case "Lt. Green (Sage)"
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.FromArgb(170, 235, 170)
            Case "Bright Green"
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.FromArgb(25, 250, 50)
            Case "Rose"
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.FromArgb(245, 165, 190)

            Case Else
                PRIRELOR.Calls.Mgr.Colors.General_BK = Color.LightBlue

        End Select
    End Sub

    Private Sub buttSound_Alert_Click(sender As Object, e As EventArgs) Handles buttSound_Alert.Click
        PRIRELOR.Audio.Play_Alert()
    End Sub

    Private Sub cbUseAlert_ContextMenuChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub buttRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TCP_Con.Send_Data("01900")
    End Sub
    ''' <summary>
    ''' Reads four "&lt;"-separated fields from sdata, in order: start date, last date, request
    ''' count and data sent. Each field goes through a CutIt call and is then converted with fDate
    ''' or sLong.
    ''' </summary>
    Public Sub Refresh_SvrStats(ByVal sdata As String)
        Dim ldate_Start As Date = fDate(CutIt(sdata, "<"))
        Dim ldate_Last As Date = fDate(CutIt(sdata, "<"))
        Dim lNum_Requests As Long = sLong(CutIt(sdata, "<"))
        Dim lData_Sent As Long = sLong(CutIt(sdata, "<"))

    End Sub
    ''' <summary>
    ''' Copies the controls back into the settings, sends them to the server and saves My.Settings
    ''' locally. The button stays disabled and reads "Saving..." until the 3400 reply is handled in
    ''' Connection__Response__Action.
    ''' </summary>
    Private Sub buttSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSave.Click
        buttSave.Text = "Saving..."
        buttSave.Enabled = False

        My.Settings.Disable_Map_Lines = cbNoZoneLines.Checked
        My.Settings.Settings__Disable_Max_New_Call = cbNoMax.Checked

        My.Settings.ETA__Full_Send = cbETAFullSend.Checked
        My.Settings.Map_Windowed = cbFloatingMap.Checked

        My.Settings.New_Map = cbNewMap.Checked


        ' The colour is stored as a packed ARGB integer, the same form Load reads back with
        ' FromArgb.
        My_Settings.CallList_Color = buttBackColor.BackColor.ToArgb

        My_Settings.Change_Setting(strucMy_Settings.Setting_Options.TimeZone_Adj, cbUseNewTJ.Checked)

        ' Area_View and MP2009 are always stored as off, whatever their earlier values.
        My_Settings.Area_View = False
        My_Settings.Include_All_Messages = cbInclude_All_Messages.Checked
        My_Settings.Messages__Show_Only_Filtered = cbShowFlaggedMessages.Checked
        My_Settings.Area_View_Full = cbViewFullAreaNames.Checked
        My_Settings.MapPoint = cbMapPoint.Checked
        My_Settings.Disable_Sound = cbDisableSound.Checked
        My_Settings.View_Tech_Names = cbSeeNames.Checked
        My_Settings.Disable_Chat = cbDisableChat.Checked
        My_Settings.Disable_Encryption = cbDisableEncode.Checked
        My_Settings.Prompt_Account = cbPromptAccount.Checked
        My_Settings.Disable_Popup = cbDisablePopup.Checked
        My_Settings.Disable_Req_Referral = cbDisableReferral.Checked
        My_Settings.Disable_Req_GPS = cbDisableGPS.Checked
        My_Settings.WirelessMode = cbWirelessMode.Checked
        My_Settings.See_Assignments = cbSee_Assignments.Checked
        My_Settings.Excel_SVC_Export = cbExportCSV.Checked
        My_Settings.Change_Setting(strucMy_Settings.Setting_Options.View_ZoneName, cbZoneView.Checked)
        My_Settings.Change_Setting(strucMy_Settings.Setting_Options.Tech_Colors, cbTechColors.Checked)
        My_Settings.Change_Setting(strucMy_Settings.Setting_Options.MP2009, False)

        ' The stored flag is compared before it is overwritten, so audio is reloaded only when the
        ' choice really changed. For example, stored False with the box checked gives True and
        ' runs Load_Audio2, while stored True with the box checked only rewrites True.
        If My_Settings.Check_Setting(strucMy_Settings.Setting_Options.New_Audio) <> cbNewAudio.Checked Then
            My_Settings.Change_Setting(strucMy_Settings.Setting_Options.New_Audio, cbNewAudio.Checked)
            Load_Audio2()
        Else
            My_Settings.Change_Setting(strucMy_Settings.Setting_Options.New_Audio, cbNewAudio.Checked)
        End If

        My.Settings.Watch__Active_Techs = cbWatchActive.Checked

        ' Must come after the View_ZoneName flag is written above, because it copies that flag
        ' into View_Zone_Names.
        My_Settings.View_Zone_Names = My_Settings.Check_Setting(strucMy_Settings.Setting_Options.View_ZoneName)

        ' The saved call screen is cleared on every save.
        My_Settings.Call_Screen = ""
        If Reset_CallList Then
            Reset_CallList = False
        End If

        ' Sends the compiled My_Settings to the server as a Personnel request with header 3400.
        ' Connection__Response filters on that section and header.
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(3400, My_Settings.Compile, "", 0, 0, 0, 0, PRIRELOR.WCF_Engine.Sections.Personnel, 0)

        ' An unpicked colour is 0, fully transparent: the board then keeps its own colour.
        If My_Settings.CallList_Color <> 0 Then PRIRELOR.Calls.Mgr.Call_Board.gCalls.BackgroundColor = Color.FromArgb(My_Settings.CallList_Color)
        ' My.Settings is saved locally right away, whether or not the server save succeeds.
        My.Settings.Save()


    End Sub

    ''' <summary>
    ''' Public so other code can report a finished save. It is the only place in this form that
    ''' clears Changes_Made.
    ''' </summary>
    Public Sub Changes_Saved()
        buttSave.Text = "Saved"
        buttSave.Enabled = True
        Changes_Made = False
    End Sub
    ''' <summary>
    ''' Makes the button usable again without clearing Changes_Made, so closing still asks for
    ''' confirmation.
    ''' </summary>
    Public Sub Changes_NotSaved()
        buttSave.Text = "Save"
        buttSave.Enabled = True
    End Sub
    Private Sub buttChangeConnection_Click(sender As Object, e As EventArgs) Handles buttChangeConnection.Click
        ' Both the request engine and the syncer switch connection with the same argument, so they
        ' stay on one connection.
        PRIRELOR.WCF_Engine.Req.Switch_Connections(2)
        PRIRELOR.WCF_Engine.Syncer.Switch_Connections(2)

    End Sub

    ''' <summary>
    ''' Resets the main call list's column order and saves it through Settingsx.Mgr immediately,
    ''' without waiting for Save.
    ''' </summary>
    Private Sub buttResetCallList_Click(sender As Object, e As EventArgs) Handles buttResetCallList.Click
        Reset_CallList = True
        PRIRELOR.Settingsx.Main_Call_List.gCalls__Col_Order = ""
        PRIRELOR.Settingsx.Mgr.Save()
        PRIRELOR.Calls.Mgr.Call_Board.Column_Order__Reset()
    End Sub

    Private Sub buttBackColor_Click(sender As Object, e As EventArgs) Handles buttBackColor.Click
    End Sub

    ''' <summary>
    ''' A left click opens the full colour picker, and cancelling keeps the current colour. Any
    ''' other mouse button sets MidnightBlue directly. The colour is stored only when Save is
    ''' pressed.
    ''' </summary>
    Private Sub buttBackColor_MouseDown(sender As Object, e As MouseEventArgs) Handles buttBackColor.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim cd As New ColorDialog

            cd.AnyColor = True
            cd.AllowFullOpen = True
            cd.FullOpen = True
            If cd.ShowDialog() = DialogResult.OK Then
                buttBackColor.BackColor = cd.Color
            End If
        Else
            buttBackColor.BackColor = Color.MidnightBlue
        End If
    End Sub
    Private Sub cbNewAudio_CheckedChanged(sender As Object, e As EventArgs) Handles cbNewAudio.CheckedChanged
    End Sub

    Private Sub lblCurrentVersion_Click(sender As Object, e As EventArgs) Handles lblCurrentVersion.Click

    End Sub


    Private Sub cbTTLMode_CheckedChanged(sender As Object, e As EventArgs) Handles cbTTLMode.CheckedChanged
        ' Focused limits this to changes the user makes, so Load's assignment does not open the
        ' voice setup.
        If cbTTLMode.Focused Then

            If cbTTLMode.Checked Then
                Dim l_Settings As New frm_TTS
                ' The voice setup's result decides TTL mode. If it returns False, the box is
                ' unchecked again, which re-enters this handler with Checked False and only hides
                ' the button and saves.
                My.Settings.TTL_Mode = l_Settings.Voice__Setup
                l_Settings.Close()

                cbTTLMode.Checked = My.Settings.TTL_Mode


            End If

            buttTTL.Visible = cbTTLMode.Checked

            My.Settings.Save()
        End If

    End Sub

    Private Sub buttTTL_Click(sender As Object, e As EventArgs) Handles buttTTL.Click
        ' Opens a separate, non-modal TTS window at full opacity.
        Dim l_Settings As New frm_TTS
        l_Settings.Opacity = 1
        l_Settings.Visible = True

    End Sub

    Private Sub cbNoZones_CheckedChanged(sender As Object, e As EventArgs) Handles cbNoZones.CheckedChanged
        ' Saved immediately, so this setting does not wait for Save.
        My.Settings.Disable__Map_Zones = cbNoZones.Checked
        My.Settings.Save()
    End Sub

    Private Sub tbAlt_Scroll(sender As Object, e As EventArgs) Handles tbAlt.Scroll
        ' Every scroll step stores and saves the zoom level, then updates the label.
        My.Settings.Stored_Map_ZoomLevel = tbAlt.Value
        My.Settings.Save()

        Refresh_Label()
    End Sub

    ''' <summary>
    ''' Turns the track bar value into distance text. A value that matches none of the listed zoom
    ''' levels leaves the label unchanged.
    ''' </summary>
    Private Sub Refresh_Label()
        Select Case tbAlt.Value
            Case Map_Zoom_Level.Miles_10000
                lblAlt.Text = "10,000 Miles"
            Case Map_Zoom_Level.Miles_5000
                lblAlt.Text = "5,000 Miles"
            Case Map_Zoom_Level.Miles_2500
                lblAlt.Text = "2,500 Miles"
            Case Map_Zoom_Level.Miles_1000
                lblAlt.Text = "1,000 Miles"
            Case Map_Zoom_Level.Miles_500
                lblAlt.Text = "500 Miles"
            Case Map_Zoom_Level.Miles_250
                lblAlt.Text = "250 Miles"
            Case Map_Zoom_Level.Miles_100
                lblAlt.Text = "100 Miles"
            Case Map_Zoom_Level.Miles_50
                lblAlt.Text = "50 Miles"
            Case Map_Zoom_Level.Miles_25
                lblAlt.Text = "25 Miles"
            Case Map_Zoom_Level.Miles_20
                lblAlt.Text = "20 Miles"
            Case Map_Zoom_Level.Miles_10
                lblAlt.Text = "10 Miles"
            Case Map_Zoom_Level.Miles_2
                lblAlt.Text = "2 Miles"
            Case Map_Zoom_Level.Miles_1p5
                lblAlt.Text = "1.5 Miles"
            Case Map_Zoom_Level.Miles_1
                lblAlt.Text = "1 Mile"
            Case Map_Zoom_Level.Feet_2500
                lblAlt.Text = "2,500 Feet"
            Case Map_Zoom_Level.Feet_1000
                lblAlt.Text = "1,000 Feet"
            Case Map_Zoom_Level.Feet_500
                lblAlt.Text = "500 Feet"
            Case Map_Zoom_Level.Feet_250
                lblAlt.Text = "250 Feet"
            Case Map_Zoom_Level.Feet_200
                lblAlt.Text = "200 Feet"
            Case Map_Zoom_Level.Feet_100
                lblAlt.Text = "100 Feet"
            Case Map_Zoom_Level.Feet_50
                lblAlt.Text = "50 Feet"

        End Select

    End Sub

    Private Sub buttSendLog_Click(sender As Object, e As EventArgs) Handles buttSendLog.Click
        PRIRELOR.Loggingx.Logger.Send_Report()

    End Sub

    ''' <summary>
    ''' Deletes the saved maps, resets the list and starts verification, in that order. The button
    ''' stays disabled until Mapping__Finished reports the end.
    ''' </summary>
    Private Sub buttClearMapping_Click(sender As Object, e As EventArgs) Handles buttClearMapping.Click

        buttClearMapping.Enabled = False
        buttClearMapping.Text = "Resetting Maps, Please Wait..."

        PRIRELOR.Mapping.Map_Manager.Delete_Save()
        PRIRELOR.Mapping.Map_Manager.Reset_List()
        PRIRELOR.Mapping.Map_Manager.Verification__Start()

    End Sub

    Private Sub Mapping__Update(ByVal iCount As Integer)
        ' The count is passed to the UI thread through Invoke before any control is touched.
        Me.Invoke(New PassIntDelegate(AddressOf Mapping__Update__Local), iCount)

    End Sub

    Private Sub Mapping__Update__Local(ByVal iCount As Integer)
        ' A count of 0 means no maps are left to fetch but the run has not finished yet.
        If iCount = 0 Then
            buttClearMapping.Text = "Finalizing Maps"
        Else
            buttClearMapping.Text = iCount & " Maps left"
        End If

        buttClearMapping.Enabled = False
    End Sub
    Private Sub Mapping__Finished()
        Me.Invoke(New MethodInvoker(AddressOf Mapping__Finished__Local))

    End Sub

    Private Sub Mapping__Finished__Local()
        buttClearMapping.Enabled = True
        buttClearMapping.Text = "Map Reset Finished"

    End Sub

    ''' <summary>
    ''' Handlers are attached per click and the button is disabled, so a second click cannot
    ''' subscribe twice while a reset runs. aV restarts at 0 for the progress text.
    ''' </summary>
    Private Sub ButtResetAccounts_Click(sender As Object, e As EventArgs) Handles buttResetAccounts.Click
        buttResetAccounts.Enabled = False
        buttResetAccounts.Text = "Reset Starting"
        AddHandler PRIRELOR.Accounts.PB_Finished, AddressOf Accounts_Reset__Finished
        AddHandler PRIRELOR.Accounts.PB_Setup, AddressOf Accounts_Reset__PB_Setup
        AddHandler PRIRELOR.Accounts.PB_Tick, AddressOf Accounts_Reset__PB_Tick
        aV = 0
        PRIRELOR.Accounts.Sync__Start(False, True)

    End Sub

    ''' <summary>
    ''' Each tick carries an increment, not a running total. Accounts_Reset__UpdateLoc adds it to aV
    ''' on the UI thread.
    ''' </summary>
    Private Sub Accounts_Reset__PB_Tick(v As Integer, owner As String)
        Me.Invoke(New PassIntDelegate(AddressOf Accounts_Reset__UpdateLoc), v)
    End Sub
    ''' <summary>
    ''' Only stores the total, so it touches no control and needs no Invoke.
    ''' </summary>
    Private Sub Accounts_Reset__PB_Setup(v As Integer, owner As String)
        aMax = v
    End Sub
    Private aMax, aV As Integer
    Private Sub Accounts_Reset__Finished()
        Me.Invoke(New MethodInvoker(AddressOf Accounts_Reset__FinishedLocal))
    End Sub
    ''' <summary>
    ''' Unsubscribes so the next click starts clean. FormClosed removes the same handlers if the
    ''' form closes mid-reset.
    ''' </summary>
    Private Sub Accounts_Reset__FinishedLocal()
        RemoveHandler PRIRELOR.Accounts.PB_Finished, AddressOf Accounts_Reset__Finished
        RemoveHandler PRIRELOR.Accounts.PB_Setup, AddressOf Accounts_Reset__PB_Setup
        RemoveHandler PRIRELOR.Accounts.PB_Tick, AddressOf Accounts_Reset__PB_Tick
        buttResetAccounts.Enabled = True
        buttResetAccounts.Text = "Reset Accounts"
    End Sub


    ''' <summary>
    ''' Example: setup reports 200, then two ticks of 50 show "50/200" and then "100/200".
    ''' </summary>
    Private Sub Accounts_Reset__UpdateLoc(v As Integer)
        aV += v
        buttResetAccounts.Text = aV & "/" & aMax
    End Sub

    Private Sub cbShowDisabledLocations_Click(sender As Object, e As EventArgs) Handles cbShowDisabledLocations.Click
        ' Applied to PRIRELOR.Core on click and not stored by Save.
        PRIRELOR.Core.Include_Disabled_Locationas = cbShowDisabledLocations.Checked
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the account reset, with pMax and pV and the personnel manager's
    ''' events.
    ''' </summary>
    Private Sub buttResetPersonnel_Click(sender As Object, e As EventArgs) Handles buttResetPersonnel.Click
        buttResetPersonnel.Enabled = False
        buttResetPersonnel.Text = "Reset Starting"
        AddHandler PRIRELOR.Personnel.Mgr.PB_Finished, AddressOf Personnel_Reset__Finished
        AddHandler PRIRELOR.Personnel.Mgr.PB_Setup, AddressOf Personnel_Reset__PB_Setup
        AddHandler PRIRELOR.Personnel.Mgr.PB_Tick, AddressOf Personnel_Reset__PB_Tick
        pV = 0

        PRIRELOR.Personnel.Mgr.Sync__Start(False, True)

    End Sub

    Private Sub Personnel_Reset__Finished()
        Me.Invoke(New MethodInvoker(AddressOf Personnel_Reset__FinishedLocal))
    End Sub

    Private Sub Personnel_Reset__PB_Setup(v As Integer, owner As String)
        pMax = v
    End Sub
    Private Sub Personnel_Reset__PB_Tick(v As Integer, owner As String)
        Me.Invoke(New PassIntDelegate(AddressOf Personnel_Reset__UpdateLoc), v)
    End Sub
    Private Sub Personnel_Reset__UpdateLoc(v As Integer)
        pV += v
        buttResetPersonnel.Text = pV & "/" & pMax
    End Sub
    Private Sub Personnel_Reset__FinishedLocal()
        RemoveHandler PRIRELOR.Personnel.Mgr.PB_Finished, AddressOf Personnel_Reset__Finished
        RemoveHandler PRIRELOR.Personnel.Mgr.PB_Setup, AddressOf Personnel_Reset__PB_Setup
        RemoveHandler PRIRELOR.Personnel.Mgr.PB_Tick, AddressOf Personnel_Reset__PB_Tick
        buttResetPersonnel.Enabled = True
        buttResetPersonnel.Text = "Reset Personnel"
    End Sub

    Private pMax, pV As Integer
    Private Sub rbScreenScaling_Yes_Click(sender As Object, e As EventArgs) Handles rbScreenScaling_Yes.Click
        ' Saved through Settingsx.Mgr immediately. The restart notice is shown only when scaling
        ' is turned on.
        PRIRELOR.Settingsx.Core_Settings.ScreenScalingSupport = True

        PRIRELOR.Settingsx.Mgr.Save()
        rbScreenScaling_Yes.Checked = True
        rbScreenScaling_No.Checked = False
        gbPulsarScaling.Enabled = False
        MessageBox.Show("These changes will require you to restart Pulsar for them to take effect.", "Screen Scaling Support")

    End Sub

    Private Sub rbScreenScaling_No_Click(sender As Object, e As EventArgs) Handles rbScreenScaling_No.Click
        PRIRELOR.Settingsx.Core_Settings.ScreenScalingSupport = False

        PRIRELOR.Settingsx.Mgr.Save()
        rbScreenScaling_Yes.Checked = False
        rbScreenScaling_No.Checked = True
        gbPulsarScaling.Enabled = True

    End Sub

    ''' <summary>
    ''' Raised after a new font size has been saved and applied to this form, so other forms can
    ''' apply it too.
    ''' </summary>
    Public Event Font_Changed()

    Private Sub cmbSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSize.SelectedIndexChanged
        ' Focused limits this to the user's own choice, so Load setting cmbSize.Text does not save
        ' anything.
        If cmbSize.Focused Then

            Select Case cmbSize.Text
                Case "Small"
                    PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size = PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Small
                    ' Sizes are in points: Small 8.25, Medium 10 and Large 12.
                    PRIRELOR.Core.Selected_Font_Size = 8.25
                Case "Medium"
                    PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size = PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Medium
                    PRIRELOR.Core.Selected_Font_Size = 10
                Case "Large"
                    PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size = PRIRELOR.Settingsx.Core_Settings.Screen_Font_Sizes.Large
                    PRIRELOR.Core.Selected_Font_Size = 12
                Case Else
                    ' Unknown text sets 12 points but leaves the stored Screen_Font_Size
                    ' unchanged.
                    PRIRELOR.Core.Selected_Font_Size = 12

            End Select

            PRIRELOR.Settingsx.Mgr.Save()
            Apply_Fonts()
            RaiseEvent Font_Changed()

        End If

    End Sub

    ''' <summary>
    ''' The version label gets its own bold font 2 points larger, for example 12-point bold beside a
    ''' 10-point form. Because the label has its own font, it does not inherit the form font set
    ''' next.
    ''' </summary>
    Private Sub Apply_Fonts()
        lblCurrentVersion.Font = New Drawing.Font(Me.Font.FontFamily, PRIRELOR.Core.Selected_Font_Size + 2, FontStyle.Bold)

        Me.Font = New Drawing.Font(Me.Font.FontFamily, PRIRELOR.Core.Selected_Font_Size)
    End Sub

    Private Sub rbScreenScaling_Yes_CheckedChanged(sender As Object, e As EventArgs) Handles rbScreenScaling_Yes.CheckedChanged
    End Sub

    Private Sub buttResetAllFiles_Click(sender As Object, e As EventArgs) Handles buttResetAllFiles.Click
        Try
            ' Only files directly in each folder are searched. Matching is a substring test on the
            ' full path, so a name such as "a.dat.old" is deleted too.
            For Each fileD As String In System.IO.Directory.GetFiles(PRIRELOR.Paths.Data)
                If fileD.Contains(".dat") Then
                    System.IO.File.Delete(fileD)
                End If
            Next

            For Each fileD As String In System.IO.Directory.GetFiles(PRIRELOR.Paths.User)
                ' In the user folder, any file whose path contains "lsettings.dat" is kept.
                If fileD.Contains("lsettings.dat") = False Then
                    If fileD.Contains(".dat") Then
                        System.IO.File.Delete(fileD)
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Failed to reset all files")
            Exit Sub
        End Try
        MessageBox.Show("All Cache files have been deleted, please close Pulsar.")
    End Sub
    ''' <summary>
    ''' Writes the locally kept files again, so they follow the encryption setting just changed.
    ''' </summary>
    Private Sub zBoot_Save_Everything()
        ' My.Settings, the Settingsx store and the map manager's data are each written again.
        My.Settings.Save()
        PRIRELOR.Settingsx.Mgr.Save()
        PRIRELOR.Mapping.Map_Manager.Save()
    End Sub

    ''' <summary>
    ''' Called from Save only when the New_Audio choice has changed.
    ''' </summary>
    Private Sub Load_Audio2()
        PRIRELOR.Audio.Load_Audio()
    End Sub
End Class
