' Manages the call screen's event log grid, fills the form from an imported digital job, reports
' dispatcher mistakes and rebuilds the list of location overrides that apply right now. Name
' updates to Event_Log__List feed EventLog__Refresh, which sorts the entries and rebuilds
' gxEventLog from scratch. Setup__Digital reads Screen_Detail.CallInfo and resolves the location,
' sub-area and zone, then calls Setup__Digital__Show_Job to copy the call into the controls, and
' finally switches to the schedule tab for scheduled jobs. refresh_Overridesv2 refills
' Active_Overrides from the selected location's override string and then its master account's.
Imports System.ComponentModel
Imports System.Math
Imports Newtonsoft.Json
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab
Imports WelroTra.mod_CallEntryScreen
Imports Microsoft.Web
Imports Microsoft.Web.WebView2
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Imports WelroTra.PRIRELOR

Partial Public Class frm_CallScreen_New
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entries shown in gxEventLog; EventLog__Refresh sorts this list in place by DT_Stamp every
    ''' time it runs.
    ''' </summary>
    Private Event_Log__List As List(Of EventLog.Event_Log__Detail)

    ''' <summary>
    ''' Zone name found from the call's GPS point in Setup__Digital; if no zone is found it keeps
    ''' whatever value it already held, and that value still goes into cmbZone.
    ''' </summary>
    Private Selected_RSOZone As String

	''' <summary>
	''' Receives the call's latitude and longitude in Setup__Digital__Show_Job.
	''' </summary>
	Private Digital_GPS As Mapping.pointGPS
	''' <summary>
	''' Appears in the log message when Setup__Digital fails.
	''' </summary>
	Private Digital_JobID As String

	Friend WithEvents cmbColor As ComboBox

	''' <summary>
	''' Applies each user record in data to every log entry, so the work is records times entries.
	''' Includes_Guids chooses the three-field record layout (id, name, group Guid) over the
	''' two-field one. Both paths then meet at D1, where descriptions are rebuilt and the grid is
	''' redrawn.
	''' </summary>
	Private Sub Event_Log_Name__Update(data As String, Includes_Guids As Boolean)
		' Records carry a group field, so the Guid-aware loop handles them instead.
		If Includes_Guids Then GoTo D2

		While Not String.IsNullOrEmpty(data)

			' The loop stops only when data is empty, so it depends on Cut removing each consumed
			' record from data.
			Dim s As String = Cut(data, "&^Ak4")
			Dim User_ID As String = Cut(s, "*&Aa_f")
			Dim User_Name As String = Cut(s, "*&Aa_f")

			For Each EL As EventLog.Event_Log__Detail In Event_Log__List
				EL.Update_Name(User_ID, User_Name)
			Next
		End While

		' Skips the Guid loop so the two-field path also reaches the shared refresh at D1.
		GoTo D1
D2:
		While Not String.IsNullOrEmpty(data)

			Dim s As String = Cut(data, "&^Ak4")
			Dim User_ID As String = Cut(s, "*&Aa_f")
			Dim User_Name As String = Cut(s, "*&Aa_f")
			' Third field of the record is turned into the user's group by sGuid.
			Dim User_Group As Guid = sGuid(Cut(s, "*&Aa_f"))

			For Each EL As EventLog.Event_Log__Detail In Event_Log__List
				EL.Update_Name(User_ID, User_Name, User_Group)
			Next
		End While

D1:
		' Descriptions are rebuilt once, after all names are applied, so each entry uses the final
		' names.
		For Each tmp_EL In Event_Log__List
			tmp_EL.Update_Descriptions()
		Next

		EventLog__Refresh()
	End Sub

	''' <summary>
	''' Rebuilds the grid in time order and adds a date header row whenever the day changes.
	''' Example: entries at 09:00 and 17:00 on one day and 08:00 on the next give header, two rows,
	''' header, one row. Starting Last_Day at 1/1/1980 makes the first entry get a header unless it
	''' falls on that date.
	''' </summary>
	Private Sub EventLog__Refresh()
		Event_Log__List.Sort(Function(x, y) x.DT_Stamp.CompareTo(y.DT_Stamp))

		gxEventLog.ClearItems()

		Dim r As GridEXRow
		Dim Last_Day As Date = #1/1/1980#

		For Each EL In Event_Log__List
			' Short date strings are compared, so the time of day is ignored when grouping.
			If EL.DT_Stamp.ToShortDateString <> Last_Day.ToShortDateString Then
				Last_Day = EL.DT_Stamp

				r = gxEventLog.AddItem
				r.BeginEdit()
				r.Cells("Date/Time").Value = EL.DT_Stamp.ToShortDateString
				r.Cells("Action").Value = "(your time)"
				r.EndEdit()
			End If

			r = gxEventLog.AddItem
			r.BeginEdit()


			r.Cells("Date/Time").Value = EL.DT_Stamp.ToShortTimeString
			r.Cells("Action").Value = EL.sAction
			r.Cells("Details").Value = EL.sMsg
            r.Cells("Msg").Value = EL.sLMsg
            r.EndEdit()

			' Preview starts as sMsg and is replaced below when the row's Msg cell has text.
			r.PreviewRowText = EL.sMsg
			r.PreviewRowVisible = True
		Next

		' Row previews appear only once the root table has PreviewRow switched on.
		gxEventLog.RootTable.PreviewRow = True
		For Each RList In gxEventLog.GetRows
			' Header rows have an empty Msg cell, so they are skipped and keep no preview.
			If RList.Cells("Msg").Text <> "" Then
				RList.PreviewRowText = RList.Cells("Msg").Text
				RList.PreviewRowVisible = True
			End If
		Next
		gxEventLog.AutoSizeColumns()

		gxEventLog.Enabled = True
	End Sub


	''' <summary>
	''' Returns its argument unchanged.
	''' </summary>
	Private Function Show_Eventlog(s As String) As String
		Return s

	End Function



	Private Sub txtAddress_TextChanged(sender As Object, e As EventArgs) Handles txtAddress.TextChanged

	End Sub


	Private Sub buttGetFaxes_Click(sender As Object, e As EventArgs) Handles buttGetFaxes.Click

	End Sub


	''' <summary>
	''' Copies the call's GPS, task, vehicle, customer and account fields into Digital_GPS,
	''' Screen_Detail and the form controls. c is never reassigned, so ByRef has no effect on the
	''' caller here.
	''' </summary>
	Private Sub Setup__Digital__Show_Job(ByRef c As Call_old__Detail)
		Digital_GPS.Lat = c.GPS_Lat
		Digital_GPS.Lon = c.GPS_Lon

		Screen_Detail.Call_Lon = c.GPS_Lon
		Screen_Detail.Call_Lat = c.GPS_Lat

		' Both coordinates must differ from the type's default for the button to turn green;
		' otherwise the button keeps its current look, because nothing resets it here.
		If (Screen_Detail.Call_Lon <> Nothing) And (Screen_Detail.Call_Lat <> Nothing) Then
			buttGetGPS.BackColor = Color.LightGreen
			buttGetGPS.Text = "GPS Stored"
		End If
		Screen_Detail.Current_Task = c.Task

		' Task_ID is preferred, and Task is used when Task_ID is empty.
		Other__Check_Task_Boxes(If(String.IsNullOrEmpty(c.Task_ID), c.Task, c.Task_ID))
		txtVIN.Text = c.Veh_Vin
		txtCusName.Text = c.Cus_Name
		txtCallBack.Text = c.Phone_CallBack
		txtAddress.Text = c.Address
		txtBusiness.Text = c.Business
		txtCross1.Text = c.Add_Cross
		' The call has only one cross-street field, so the second box is cleared instead of
		' keeping an earlier value.
		txtCross2.Text = ""
		' MeetAt fills both cmbVehLoc and txtMeetAt.
		cmbVehLoc.Text = c.MeetAt
		txtCallID.Text = c.Phone_CallID
		txtExtra.Text = c.Extra_Notes
		txtMeetAt.Text = c.MeetAt
		txtCarYear.Text = c.Car_Year
		cmbMake.Text = MM.Mgr.Check_Make(c.Car_Make)
		cmbModel.Text = c.Car_Model
		cmbColor.Text = c.Car_Color
		' "Allied" becomes whichever name the account list has: "Allied" if it is an item,
		' otherwise "Allied Dispatch".
		If (c.RCName = "Allied") Then
			If (cmbAccount.Items.Contains("Allied")) Then
				cmbAccount.Text = "Allied"
			Else
				cmbAccount.Text = "Allied Dispatch"
			End If
		Else
			cmbAccount.Text = c.RCName
		End If

		txtMem.Text = c.RCMem
		txtPO.Text = c.RCPO

		txtZipCode.Text = c.Customer_ZipCode
	End Sub

    ''' <summary>
    ''' Does nothing without DInterface. It resolves the location, digital account, sub-area and
    ''' zone in that order, because each later step reads the earlier result. Any exception jumps to
    ''' the Catch and is logged, leaving the form only partly filled.
    ''' </summary>
    Private Sub Setup__Digital()
        Try
            If IsNothing(DInterface) Then Exit Sub

            ' Set before any check that can throw, so it stays True even when setup fails.
            LS_Imported = True

            ' Lets pending window messages run before the call data is read.
            DoEvents()
            DoEvents()

            ' Thrown into the Catch below, so it is only logged.
            If IsNothing(Screen_Detail.CallInfo) Then _
                Throw New Exception("CallInfo Blank")

            With Screen_Detail.CallInfo
                Selected_Location = PRIRELOR.Location.Locations.Get_Location(.Loc)
                ' Loc_ID is filled only when it still has its default value and the location was
                ' found.
                If .Loc_ID = Nothing AndAlso Not IsNothing(Selected_Location) Then .Loc_ID = Selected_Location.Loc_ID

                ' A digital account chosen earlier is kept; the lookup by name and location runs
                ' only when none is set.
                If IsNothing(DInterface.Selected_Digital_Account) Then
                    DInterface.Selected_Digital_Account = Digital.RSO.get_Digital_Account__byName(.RCName, .Loc_ID)
                End If

                If Not IsNothing(DInterface.Selected_Digital_Account) Then
                    ' For is_Swoop accounts with no sub-area yet, the sub-area is chosen from
                    ' Target__MA_ID and the city title, and the city is replaced by the area's
                    ' name.
                    If DInterface.Selected_Digital_Account.is_Swoop Then
                        If IsNothing(Selected_Sub_Area) Then
                            If Select_Sub_Area__From_MA_ID__By_Title(DInterface.Target__MA_ID, .LocCity) Then
                                If Not IsNothing(Selected_Sub_Area) Then .LocCity = Selected_Sub_Area.Area_Name
                            End If
                        End If
                    End If
                End If

                ' LanneRo calls pick the sub-area without checking Selected_Location. The other
                ' path clears Selected_Sub_Area before its lookup, which discards any sub-area
                ' chosen in the Swoop step.
                If Screen_Detail.CallInfo.isLanneRo Then
                    Filter_Group = Accountsx.Account__Groups.Account_Group__LanneRo
                    If Select_Sub_Area__From_Loc__By_Title(.LocCity) Then
                        If Not IsNothing(Selected_Sub_Area) Then .LocCity = Selected_Sub_Area.Area_Name
                    End If
                Else
                    If IsNothing(Selected_Location) Then
                        mPrompt("Could not locate location", "Setup", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                        ' In PAD_D mode each failure sets a flag on PAD_D__Controller as well as
                        ' prompting.
                        If Is_PAD_D = True Then
                            PAD_D__Controller.Location_Failed = True
                        End If
                    Else
                        Selected_Sub_Area = Nothing
                        If Select_Sub_Area__From_Loc__By_Title(.LocCity) Then
                            If Not (IsNothing(Selected_Sub_Area)) Then .LocCity = Selected_Sub_Area.Area_Name
                        End If
                    End If
                End If
                ' Shows the city after any replacement by the sub-area name.
                txtArea.Text = .LocCity

                If IsNothing(Selected_Sub_Area) Then
                    mPrompt("Could not locate area", "Setup", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                    If Is_PAD_D = True Then
                        PAD_D__Controller.City_Failed = True
                    End If
                End If

                ' Runs whether or not a sub-area was found.
                Area_Selected(False)

                DoEvents()
                DoEvents()

                If Not IsNothing(Selected_Location) Then
                    ' Zone lookup runs only when the location requires zones or PAD_D mode is on,
                    ' and both coordinates are set.
                    If Selected_Location.Req_Zones Or Is_PAD_D Then
                        If .GPS_Lat <> Nothing And .GPS_Lon <> Nothing Then
                            Dim Map_Loc As Mapping.Zone_Map__Detail = Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)

                            If IsNothing(Map_Loc) Then
                                If Is_PAD_D = True Then
                                    PAD_D__Controller.Zone_Failed = True
                                End If
                            Else
                                Dim Zone_Det As Mapping.Zone__Detail
                                ' The point is built with latitude first, then longitude.
                                Zone_Det = Map_Loc.Get_Zone(New Mapping.PointD(.GPS_Lat, .GPS_Lon))
                                If Not Zone_Det Is Nothing Then
                                    Selected_RSOZone = Zone_Det.Zone_Name
                                    If Is_PAD_D Then
                                        cmbZone.Text = Selected_RSOZone
                                    End If
                                End If

                                If Is_PAD_D Then
                                    If IsNothing(Zone_Det) Then
                                        PAD_D__Controller.Zone_Failed = True
                                    Else
                                        ' A zone with No_Coverage asks PAD_D__Controller to mark
                                        ' the job for declining.
                                        If Zone_Det.No_Coverage Then
                                            PAD_D__Controller.Update__Needs_to_Decline(Zone_Det)
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' Missing coordinates count as both a GPS failure and a zone failure.
                            If Is_PAD_D Then
                                PAD_D__Controller.GPS_Failed = True
                                PAD_D__Controller.Zone_Failed = True
                            End If
                        End If
                    End If
                End If

                Setup__Digital__Show_Job(Screen_Detail.CallInfo)

                ' Written after the job fields whatever the PAD_D mode, so cmbZone ends with
                ' Selected_RSOZone even if it was set earlier.
                cmbZone.Text = Selected_RSOZone
            End With

            If Not IsNothing(DInterface) AndAlso Not IsNothing(DInterface.Selected_Digital_Account) Then
                    ' Date.Parse uses the current culture. An unparseable v4, or a missing
                    ' Selected_Location, throws into the Catch after the notes prefix is added.
                    If DInterface.Selected_Digital_Account.is_Swoop AndAlso Not String.IsNullOrEmpty(DInterface.v4) Then
                        txtExtra.Text = "Scheduled Swoop Job " & txtExtra.Text.Trim
                        Dim v_Time As Date = Date.Parse(DInterface.v4)
                        tcView.SelectedTab = tpSchedule

                        ' The parsed time is made UTC and then converted to the location's local
                        ' time.
                        dtpSchTech.Value = Selected_Location.Get_Local_Time(v_Time.ToUniversalTime)

                        lblScheduledJobAlert.Visible = True
                        Dim color_shift As New Animations.Color_Shift(lblScheduledJobAlert.ForeColor, Color.Black, lblScheduledJobAlert, False, 100)
                        color_shift.PingPong(30)

                    ElseIf DInterface.Selected_Digital_Account.is_Obnolio AndAlso Screen_Detail.CallInfo.Sleeper_Schedule_Active Then
                        tcView.SelectedTab = tpSchedule

                        dtpSchTech.Value = Selected_Location.Get_Local_Time(Screen_Detail.CallInfo.Sleeper_Schedule_GMT)

                        lblScheduledJobAlert.Visible = True
                        Dim color_shift As New Animations.Color_Shift(lblScheduledJobAlert.ForeColor, Color.Black, lblScheduledJobAlert, False, 100)
                        color_shift.PingPong(30)

                    End If
                End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Setup__Digital: " & Digital_JobID, FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a description and then a confirmation, and sends the callback number and txtCTook
    ''' text, each followed by "&lt;", to the service picked by IP_Active_Now. If IP_Active_Now
    ''' matches no case, nothing is sent and nothing is shown. A cancelled InputBox returns an empty
    ''' string, which is still sent if the user confirms.
    ''' </summary>
    Private Sub menu_Mistake()
		Dim response As String = InputBox("Please enter a full description of the Error.", "Dispatcher Mistakes")

		' Only Yes continues; No and Cancel both abort.
		If mPrompt("Are you sure you want to add this Error.", "Dispatcher Mistakes", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
			Dim syn As String = txtCallBack.Text & "<" &
				txtCTook.Text & "<"

			Dim user_det As String = ""
			Select Case IP_Active_Now
				Case mod_Local.enum_IP_Type.prirelor_213
					' The dispatched time is sent as local time.
					user_det = My.WebServices.WelroTra_alsaVan_p_Service1.per__Call_Mistakes_Add(syn, "And don't call me Surley", mod_CallInfo.CallInfo_Compile__v1(Screen_Detail.CallInfo), Screen_Detail.CallInfo.StatusGMTDate.Dispatched.ToLocalTime, response)
				Case mod_Local.enum_IP_Type.prirelor_1113
					user_det = My.WebServices.WelroTra_alsaVan_b_Service1.per__Call_Mistakes_Add(syn, "And don't call me Surley", mod_CallInfo.CallInfo_Compile__v1(Screen_Detail.CallInfo), Screen_Detail.CallInfo.StatusGMTDate.Dispatched.ToLocalTime, response)
				Case mod_Local.enum_IP_Type.prirelor_3113
					user_det = My.WebServices.WelroTra_alsaVan_t_Service1.per__Call_Mistakes_Add(syn, "And don't call me Surley", mod_CallInfo.CallInfo_Compile__v1(Screen_Detail.CallInfo), Screen_Detail.CallInfo.StatusGMTDate.Dispatched.ToLocalTime, response)
			End Select


			' Any non-empty reply from the service is shown to the user.
			If user_det <> "" Then
				mPrompt(user_det, "Dispatcher Call Errors", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
			End If
		End If
	End Sub

	''' <summary>
	''' Clears Active_Overrides, then adds the overrides that apply at NowTime, first from the
	''' selected location and then from its master account, so location entries come first. With no
	''' location the list stays empty.
	''' </summary>
	Public Sub refresh_Overridesv2()
		Active_Overrides.Clear()

		If IsNothing(Selected_Location) Then Exit Sub

		Dim V2 As String = Selected_Location.Overrides_v2

		Do Until String.IsNullOrEmpty(V2)
			Dim O As New Location.Override__Detail
			O.Decompile(V2)

			' Disabled overrides are never added.
			If O.Override_Disabled = True Then Continue Do

			' A holiday override is added only when NowTime is that holiday and is_Holiday_Time
			' accepts it. Continue Do keeps it away from the date-range test, and a Holiday_ID
			' that matches no case is dropped.
			If O.Holiday_ID > 0 Then
				Select Case O.Holiday_ID
					Case PRIRELOR.Location.Override__Detail.Holidays.Memorial_Day
						If Date_TS.is_Memorial_Day(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Labor_Day
						If Date_TS.is_Labor_Day(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Easter_Sun
						If Date_TS.Is_Easter(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Easter_Sat
						If PRIRELOR.Date_TS.is_Easter_Sat(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Black_Friday
						If Date_TS.is_Black_Friday(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Christmas_Day
						' Fixed-date holidays are checked by month and day directly.
						If NowTime.Month = 12 And NowTime.Day = 25 Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Christmas_Eve
						If NowTime.Month = 12 And NowTime.Day = 24 Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Fourth_Of_July
						If NowTime.Month = 7 And NowTime.Day = 4 Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Mardi_Gras
						If Date_TS.Is_MardiGras(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.MLK_Day
						If Date_TS.Is_MLKDay(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.New_Years_Day
						If NowTime.Month = 1 And NowTime.Day = 1 Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.New_Years_Eve
						If NowTime.Month = 12 And NowTime.Day = 31 Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
					Case PRIRELOR.Location.Override__Detail.Holidays.Thanksgiving
						If Date_TS.Is_Thanksgiving(NowTime) Then
							If O.is_Holiday_Time(NowTime) = True Then
								Active_Overrides.Add(O)
							End If
						End If
				End Select
				Continue Do
			End If

			' Non-holiday override: with neither bound used it is always active. Otherwise a used
			' bound must hold, and both bounds are inclusive. Example: start used at 1 March,
			' expiry not used, NowTime 5 March gives Start_Good and Expire_Good both True, so the
			' override is added.
			If O.Start_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used And O.Expire_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used Then
				Active_Overrides.Add(O)
			Else
				' An option that is neither DT_Used nor DT_Not_Used leaves its flag False, so the
				' override is skipped.
				Dim Start_Good As Boolean = False
				Dim Expire_Good As Boolean = False

				If O.Start_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Used And NowTime >= O.Start_DT Then
					Start_Good = True
				ElseIf O.Start_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used Then
					Start_Good = True
				End If

				If O.Expire_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Used AndAlso NowTime <= O.Expire_DT Then
					Expire_Good = True
				ElseIf O.Expire_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used Then
					Expire_Good = True
				End If

				If Start_Good And Expire_Good Then Active_Overrides.Add(O)
			End If
		Loop

		' The location's master account supplies a second override string, checked under the same
		' rules.
		Dim ma_det As Master_Account.Master_Account__Detail
		ma_det = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selected_Location.MA_ID)
		' With no master account, only the location's overrides remain.
		If Not ma_det Is Nothing Then
			V2 = ma_det.Overrides_v2


			Do Until String.IsNullOrEmpty(V2)
				Dim O As New Location.Override__Detail
				O.Decompile(V2)

				' Same disabled, holiday and date-range rules as the location loop above.
				If O.Override_Disabled = True Then Continue Do

				If O.Holiday_ID > 0 Then
					Select Case O.Holiday_ID
						Case PRIRELOR.Location.Override__Detail.Holidays.Memorial_Day
							If Date_TS.is_Memorial_Day(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Labor_Day
							If Date_TS.is_Labor_Day(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Easter_Sun
							If Date_TS.Is_Easter(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Easter_Sat
							If Date_TS.is_Easter_Sat(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Black_Friday
							If Date_TS.is_Black_Friday(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Christmas_Day
							If NowTime.Month = 12 And NowTime.Day = 25 Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Christmas_Eve
							If NowTime.Month = 12 And NowTime.Day = 24 Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Fourth_Of_July
							If NowTime.Month = 7 And NowTime.Day = 4 Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Mardi_Gras
							If Date_TS.Is_MardiGras(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.MLK_Day
							If Date_TS.Is_MLKDay(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.New_Years_Day
							If NowTime.Month = 1 And NowTime.Day = 1 Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.New_Years_Eve
							If NowTime.Month = 12 And NowTime.Day = 31 Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
						Case PRIRELOR.Location.Override__Detail.Holidays.Thanksgiving
							If Date_TS.Is_Thanksgiving(NowTime) Then
								If O.is_Holiday_Time(NowTime) = True Then
									Active_Overrides.Add(O)
								End If
							End If
					End Select
					Continue Do
				End If

				If O.Start_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used And O.Expire_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used Then
					Active_Overrides.Add(O)
				Else
					Dim Start_Good As Boolean = False
					Dim Expire_Good As Boolean = False

					If O.Start_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Used And NowTime >= O.Start_DT Then
						Start_Good = True
					ElseIf O.Start_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used Then
						Start_Good = True
					End If

					If O.Expire_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Used AndAlso NowTime <= O.Expire_DT Then
						Expire_Good = True
					ElseIf O.Expire_Option = PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used Then
						Expire_Good = True
					End If

					If Start_Good And Expire_Good Then Active_Overrides.Add(O)
				End If
			Loop
		End If
	End Sub
End Class
