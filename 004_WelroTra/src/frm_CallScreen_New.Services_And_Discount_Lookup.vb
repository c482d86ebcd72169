' Turns a dispatcher's tick or untick of a service into screen state. It updates the
' Services_Checked flags and the Selected_Services list, shows location notes and hands the task
' to the scheduler. When the location's new pricing is active, it also checks the service against
' the location's hours and days. After that it reloads the model list when the Auto Locksmith
' state flips, shows the key location controls only for Car Door Unlocking, and refreshes the
' screen and the requirement list. The scheduling buttons change NowTime and rerun the same pass
' with an empty title, so the screen follows the chosen time, while the quote buttons close the
' call through Other__Close_Quoted and the discount button hands work to a thread that reports
' back on the UI thread.
Imports System.Data.SqlClient
Imports System.Threading
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.Tab
Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form


    'Detial
    ''' <summary>
    ''' False while Auto Locksmith is checked and True otherwise. It is used to reload the model
    ''' list only when that state changes.
    ''' </summary>
    Dim General_Models_Listed As Boolean

    ''' <summary>
    ''' Cleared at the end of each service check pass.
    ''' </summary>
    Dim Service_Disbled As Boolean

    ''' <summary>
    ''' Shown together with pbCar and lblKeyLocation only while Car Door Unlocking is checked.
    ''' </summary>
    Friend WithEvents lblKeyLoc As System.Windows.Forms.Label
    Friend WithEvents pbCar As System.Windows.Forms.PictureBox

#Region "Services Lookup"

    ''' <summary>
    ''' Runs the whole response to one service change. Flags and lists are updated first because
    ''' every later step reads Services_Checked and Selected_Services. sTitle must match the list
    ''' item text exactly to pick a case, and ID is the service ID from the item's Tag. The
    ''' scheduling buttons call this with an empty title, False and 0 only to reapply the
    ''' time-dependent screen state. Any exception is logged and the rest of the pass is skipped.
    ''' </summary>
    Private Sub lvServices__Item_Check(sTitle As String, oChecked As Boolean, oHunt_Checked As Boolean, ID As Integer)
        Try
            If oChecked Then
                Services_Check_This(ID)
            Else
                Services_UnCheck_This(ID)
            End If

            ' The notes stay empty when no location is selected, so the prompts below are skipped
            ' instead of reading a missing location.
            Dim My_Note As String = ""
            Dim My_Note_Trunk As String = ""
            Dim My_Note_LS As String = ""
            If IsNothing(Selected_Location) = False Then
                My_Note = Selected_Location.Note_CDU
                My_Note_Trunk = Selected_Location.Note_Trunk
                My_Note_LS = Selected_Location.Note_LS
            End If

            ' This keeps the enum's default value when sTitle matches no case, as with the empty
            ' title the scheduling buttons pass.
            Dim iSchedule_Service As Services = Nothing
            ' Hidden once no locksmith service is checked. The locksmith cases below show it when
            ' their conditions hold.
            If Not (Services_Checked(Services.LS_Auto) Or Services_Checked(Services.LS_Res) Or Services_Checked(Services.LS_Bus)) Then txtLSQuote.Visible = False

            ' Disable_Popup silences every prompt that reads these three locals.
            If My_Settings.Disable_Popup Then
                My_Note = ""
                My_Note_Trunk = ""
                My_Note_LS = ""
            End If

            ' Maps the title to the scheduler's service value. For the non-locksmith roadside
            ' services, a check also shows the location's Note_CDU text here, before any
            ' availability check.
            Select Case sTitle
                Case "Car Door Unlocking"
                    iSchedule_Service = Services.CDU
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Trunk Opening"
                    iSchedule_Service = Services.Trunk
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Gas Delivery"
                    iSchedule_Service = Services.Gas
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Jumpstart"
                    iSchedule_Service = Services.Jump
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Tire Change"
                    iSchedule_Service = Services.TireChange
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Air Service"
                    iSchedule_Service = Services.Air
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Lock Pick"
                    iSchedule_Service = Services.Pick
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Auto Locksmith"
                    iSchedule_Service = Services.LS_Auto
                Case "Res Locksmith"
                    iSchedule_Service = Services.LS_Res
                Case "Bus Locksmith"
                    iSchedule_Service = Services.LS_Bus
                ' Medium Duty Tire sets no service value, so the default is kept.
                Case "Medium Duty Tire"
                Case "Battery Assist"
                    iSchedule_Service = Services.Battery
                    If oChecked Then
                        If My_Note <> "" Then
                            mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                Case "Message"
                    iSchedule_Service = Services.Message
                Case "Towing Service"
                    iSchedule_Service = Services.Tow
                Case "Ultimate Lock"
                    iSchedule_Service = Services.Ult_Lock
                Case "Vehicle Inspection"
                    iSchedule_Service = Services.VI
            End Select

            ' With a hunt check, the first selected service wins over the title's mapping. For
            ' example, Selected_Services [Tow, CDU] makes the task Tow whatever was ticked.
            If oHunt_Checked Then
                If Selected_Services.Count > 0 Then
                    iSchedule_Service = Selected_Services(0).ID
                End If
            End If

            ' The scheduler is told only on a check; unticking leaves its task as it was.
            If oChecked Then
                If IsNothing(The_Scheduler) = False Then
                    The_Scheduler.Set_Task(iSchedule_Service)
                End If
            End If

            ' Check_Service returns True for every service, so the pass continues here.
            If Check_Service(iSchedule_Service) = False Then Exit Sub

            If IsNothing(Selected_Location) = False Then
                If Selected_Location.Setting_Read(IDSS.Location.Loc_Settings.NewPricing_Active) Then
                    ' The availability check and the service-specific notes run only when new
                    ' pricing is active at the location and this is a tick, not an untick.
                    If oChecked Then
                        ' Only the prompt matters here. The service stays checked whichever value
                        ' comes back. A hunt check (ID 0) checks the first selected service, the scheduler's task.
                        Call lvServices_ItemCheck__Check(If(oHunt_Checked, iSchedule_Service, ID))
                        Select Case sTitle
                            Case "Car Door Unlocking"
                                If My_Note <> "" Then
                                    mPrompt(My_Note, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                            Case "Trunk Opening"
                                If My_Note_Trunk <> "" Then
                                    mPrompt(My_Note_Trunk, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                            Case "Gas Delivery"
                                If Selected_Location.Note_Gas <> "" Then
                                    mPrompt(Selected_Location.Note_Gas, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                            Case "Jumpstart"
                                If Selected_Location.Note_JS <> "" Then
                                    mPrompt(Selected_Location.Note_JS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                            Case "Tire Change"
                                If Selected_Location.Note_Tire <> "" Then
                                    mPrompt(Selected_Location.Note_Tire, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                            Case "Air Service"
                            Case "Lock Pick"
                                If Selected_Location.Note_Pick <> "" Then
                                    mPrompt(Selected_Location.Note_Pick, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                            Case "Auto Locksmith"
                                If My_Note_LS <> "" Then
                                    mPrompt(My_Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                                ' The locksmith quote box is shown only on a new call, outside one
                                ' dispatch center, at three named locations. Otherwise it stays as
                                ' set at the top of the pass.
                                If (Screen_Detail.CallType = CallTypes.New_Call = True And Not My_Settings.MeMe.Dispatch_Center = "Signal Communications") Then
                                    If Selected_Location.Loc_Name = "Brevard County North" Or
                                        Selected_Location.Loc_Name = "Brevard County South" Or
                                        Selected_Location.Loc_Name = "Milwaukee" Then
                                        txtLSQuote.Visible = True
                                    End If
                                End If
                            Case "Res Locksmith"
                                If My_Note_LS <> "" Then
                                    mPrompt(My_Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                                If (Screen_Detail.CallType = CallTypes.New_Call = True And Not My_Settings.MeMe.Dispatch_Center = "Signal Communications") Then
                                    If Selected_Location.Loc_Name = "Brevard County North" Or
                                        Selected_Location.Loc_Name = "Brevard County South" Or
                                        Selected_Location.Loc_Name = "Milwaukee" Then
                                        txtLSQuote.Visible = True
                                    End If
                                End If
                            Case "Bus Locksmith"
                                If My_Note_LS <> "" Then
                                    mPrompt(My_Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                                End If
                                If (Screen_Detail.CallType = CallTypes.New_Call = True And Not My_Settings.MeMe.Dispatch_Center = "Signal Communications") Then
                                    If Selected_Location.Loc_Name = "Brevard County North" Or
                                        Selected_Location.Loc_Name = "Brevard County South" Or
                                        Selected_Location.Loc_Name = "Milwaukee" Then
                                        txtLSQuote.Visible = True
                                    End If
                                End If
                            Case "Medium Duty Tire"
                            Case "Battery Assist"
                            Case "Message"
                            Case "Towing Service"
                            Case "Ultimate Lock"
                                ' Ultimate Lock shows a fixed script, then triggers
                                ' buttCallRequired as if the dispatcher had clicked it.
                                mPrompt("Ultimate Lock: Take Call and say, A locksmith will call you to schedule the service." & vbNewLine &
                            "If City is not in the System, Take the call and close as ‘Unknown Area’" & vbNewLine,
                            "Ultimate Lock", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                                buttCallRequired.PerformClick()
                        End Select
                    End If
                End If
            End If


            'AutoLocksmith Special Codes

            If Services_Checked(Services.LS_Auto) Then
                ' Models are reloaded only when the Auto Locksmith state flips. The field starts
                ' False, so the first pass without Auto Locksmith sets it True and reloads once.
                ' Ticking Auto Locksmith then sets it False and reloads again, and further passes
                ' with no change skip the reload.
                If General_Models_Listed = True Then
                    General_Models_Listed = False
                    Refresh__MM()
                    Check_Model_Selection()
                End If
            Else
                If Not General_Models_Listed Then
                    General_Models_Listed = True
                    Refresh__MM()
                    Check_Model_Selection()
                End If
            End If


            'Key Location Check
            If Services_Checked(Services.CDU) Then
                ' BringToFront puts lblKeyLocation on top of its siblings each time it is shown.
                lblKeyLoc.Visible = True
                pbCar.Visible = True
                lblKeyLocation.Visible = True
                lblKeyLocation.BringToFront()
            Else
                lblKeyLoc.Visible = False
                pbCar.Visible = False
                lblKeyLocation.Visible = False
            End If

            ' The screen is refreshed after the flags, models and key controls are set, so it
            ' reflects this pass.
            Refresh__Screen()
            Service_Disbled = False

            ' The service note appears only after a tick on a new voice or digital call.
            If oChecked And (Screen_Detail.CallType = CallTypes.New_Call Or
                Screen_Detail.CallType = CallTypes.New_Digital) Then
                Show__Service_Note()
            End If

            ' The requirement list is rebuilt last, from the final state of the checked services.
            Call Refresh_Requirement_List()

        Catch ex As Exception
            Call IDSS.Loggingx.Logger.Record(ex, "lvServices__Item_Check", FILE_TAG, True)
        End Try
    End Sub


    ''' <summary>
    ''' Accepts every service.
    ''' </summary>
    Private Function Check_Service(iSer As Services) As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Checks whether the selected location offers a service at NowTime and, when it does not,
    ''' tells the dispatcher why. A time window whose start and end share hour and minute counts as
    ''' all day. A window that does not contain NowTime is skipped; one that does must also include
    ''' today's weekday. Example: NowTime is Wednesday 10:00 and one window is 08:00–17:00 for
    ''' Monday and Tuesday only. The time fits, but Days(3) is False, so the prompt lists those two
    ''' day names and False is returned. Selected_Location must be set.
    ''' </summary>
    Private Function lvServices_ItemCheck__Check(iSer_Check As Integer) As Boolean
        'Returns True if Service available.

        Dim My_Day As String = ""
        Dim SQL_Code_Check As Integer = iSer_Check
        If SQL_Code_Check = 14 Then SQL_Code_Check = 8 'Res Locksmith becomes 8 in DB so Time is subbed for Res in SetLoc
        Dim My_Warning_Past As Boolean = False

        For Each oSer_Skill As IDSS.Location.Service_Header__Detail In Selected_Location.Services
            If oSer_Skill.ID = SQL_Code_Check Then
                For Each oSer_Times As TC_Service__Detail In oSer_Skill.Detail_List
                    If oSer_Times.Time_End.Hour = oSer_Times.Time_Start.Hour AndAlso oSer_Times.Time_End.Minute = oSer_Times.Time_Start.Minute Then
                        'No times have been link to skill
                    ElseIf Time_Within(NowTime, oSer_Times.Time_Start, oSer_Times.Time_End, 0F) Then
                    Else
                        GoTo Next_One
                    End If

                    ' Days is indexed from Sunday at 0, since Weekday with vbSunday gives 1 for
                    ' Sunday. Wednesday gives 4 and reads Days(3).
                    If oSer_Times.Days(Weekday(NowTime, vbSunday) - 1) = False Then
                        My_Day = ""
                        ' My_Day is rebuilt for each window that fits the time but not the day, so
                        ' the last such window decides the list shown.
                        For t = 0 To 6
                            If oSer_Times.Days(t) Then
                                My_Day = My_Day & WeekdayName(t + 1) & vbNewLine
                            End If
                        Next
                        My_Warning_Past = True
                        GoTo Next_One
                    Else
                        ' The first window that fits both the time and the day makes the service
                        ' available, and no prompt is shown.
                        Return True
                    End If

Next_One:
                Next
            End If
        Next

        ' The location is said not to perform the service in these cases: no window fit the time,
        ' the service is not listed for the location, or a window fit the time but had no days at
        ' all. This holds even where the service exists at other hours.
        If My_Warning_Past And Not My_Day = "" Then
            Call mPrompt("This service is only provided on the following days; " & vbNewLine & vbNewLine & My_Day, "Service", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        Else
            Call mPrompt(Selected_Location.Loc_Name & " does not perform that service.", "Service", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End If

        Return False
    End Function

    ''' <summary>
    ''' Applies the same test as lvServices_ItemCheck__Check without prompts or a day list. It
    ''' returns True on the first window that fits both NowTime and today's weekday, and False
    ''' otherwise.
    ''' </summary>
    Private Function lvServices_ItemCheck__Check_Silent(iSer_Check As Integer) As Boolean
        'Returns True if Service available.
        Dim SQL_Code_Check As Integer = iSer_Check
        If SQL_Code_Check = 14 Then SQL_Code_Check = 8 'Res Locksmith becomes 8 in DB so Time is subbed for Res in SetLoc

        For Each oSer_Skill In Selected_Location.Services
            If oSer_Skill.ID = SQL_Code_Check Then
                For Each oSer_Times In oSer_Skill.Detail_List
                    If oSer_Times.Time_End.Hour = oSer_Times.Time_Start.Hour AndAlso oSer_Times.Time_End.Minute = oSer_Times.Time_Start.Minute Then
                        'No times have been link to skill
                    ElseIf Time_Within(NowTime, oSer_Times.Time_Start, oSer_Times.Time_End, 0F) Then
                    Else
                        GoTo Next_One
                    End If

                    If oSer_Times.Days(Weekday(NowTime, vbSunday) - 1) Then
                        Return True
                    Else
                        GoTo Next_One
                    End If

Next_One:
                Next
            End If
        Next

        Return False
    End Function

#End Region

#Region "Call Buttons"

    ''' <summary>
    ''' Closes the call as an ETA or price quote. A location must be chosen and Check_Shopper must
    ''' return False. Only Yes goes on, and the form closes only if the quote was saved.
    ''' </summary>
    Private Sub buttQuoteETAPrice_Click(sender As Object, e As EventArgs) Handles buttQuoteETAPrice.Click
        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If

        If Not Check_Shopper() Then
            If pMsgbox("Close call as a ETA/Price Quote, Are you sure?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton1,
                    "Close Quote") = MsgBoxResult.Yes Then
                If Other__Close_Quoted(OutBoundCalls.QuoteETA, "", "") Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same checks as the ETA quote, saved as a disconnected quote.
    ''' </summary>
    Private Sub buttQuoteDisconnected_Click(sender As Object, e As EventArgs) Handles buttQuoteDisconnected.Click
        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If

        If Not Check_Shopper() Then
            If pMsgbox("Close call as a Disconnected Quote, Are you sure?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton1,
                    "Close Quote") = MsgBoxResult.Yes Then
                If Other__Close_Quoted(OutBoundCalls.Quote_Disconnected, "", "") Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub buttQuoteOther_Click(sender As Object, e As EventArgs) Handles buttQuoteOther.Click
        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If

        If Not Check_Shopper() Then
            ' The reason box starts with the area text. A cancelled InputBox gives an empty
            ' string, which is still offered for confirmation and saved as the reason.
            Dim My_Reason As String = InputBox("Please define other.", "Other Quote", txtArea.Text.Trim).Trim

            If pMsgbox("Close call as a Other Quote, Are you sure?" & vbNewLine & My_Reason, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton1,
                    "Close Quote") = MsgBoxResult.Yes Then
                If Other__Close_Quoted(OutBoundCalls.Other_Quote, My_Reason, "") Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves an Other quote with the given reason and closes the form whether or not the save
    ''' succeeded. No location or shopper check is made here.
    ''' </summary>
    Friend Sub Quote_Save__Unknown(sReason As String, Optional Override_CallType As String = "")
        Call Other__Close_Quoted(OutBoundCalls.Other_Quote, sReason, "")
        Me.Close()
    End Sub


#End Region


#Region "Scheduling"

    Private Sub buttScheduleRoadSide_Click(sender As Object, e As EventArgs) Handles buttScheduleRoadSide.Click
        ' Taking the picker's time as NowTime makes the availability checks use the scheduled time
        ' instead of the current one.
        NowTime = dtpSchTech.Value

        buttChangeTime.Enabled = True
        lblTechSch.Text = "Roadside - " & dtpSchTech.Value
        dtpSchTech.Enabled = False
        ' Reruns the service pass with no title so the screen matches the new time.
        lvServices__Item_Check("", False, False, 0)
        Refresh__Screen()
    End Sub

    Private Sub buttCancelSch_Click(sender As Object, e As EventArgs) Handles buttCancelSch.Click
        lblTechSch.Text = "Roadside"
        dtpSchTech.Enabled = True
        ' TempTime is restored as NowTime. The picker is unlocked and Change Time stays disabled
        ' until a schedule is set again.
        NowTime = TempTime
        buttChangeTime.Enabled = False
        lvServices__Item_Check("", False, False, 0)
    End Sub


#End Region


    Private Sub buttFax_Refresh_Click(sender As Object, e As EventArgs) Handles buttFax_Refresh.Click
    End Sub

    Private Sub dtpSchTech_ValueChanged(sender As Object, e As EventArgs) Handles dtpSchTech.ValueChanged
        If dtpSchTech.Focused = True Then
            Exit Sub
        End If
    End Sub

    Private Sub txtMem_TextChanged(sender As Object, e As EventArgs) Handles txtMem.TextChanged
    End Sub


    ''' <summary>
    ''' Resets NowTime and the picker to the location's local time, then reruns the service pass.
    ''' Nothing happens when no location is selected.
    ''' </summary>
    Private Sub buttChangeTime_Click(sender As Object, e As EventArgs) Handles buttChangeTime.Click
        If IsNothing(Selected_Location) = False Then
            NowTime = Selected_Location.Get_Local_Now(True)

            dtpSchTech.Value = NowTime

            lvServices__Item_Check("", False, False, 0)
        End If
    End Sub

    ''' <summary>
    ''' Polls Transfer_Check. The timer stops before closing so no further tick fires, and
    ''' Let_This_Close is already True when Close is called.
    ''' </summary>
    Private Sub tmrTransfer_Tick(sender As Object, e As EventArgs) Handles tmrTransfer.Tick
        If Transfer_Check() = True Then
            tmrTransfer.Stop()
            Let_This_Close = True
            Me.Close()
        End If

    End Sub

    Private Sub txtEventLog_TextChanged(sender As Object, e As EventArgs) Handles txtEventLog.TextChanged
    End Sub


    ''' <summary>
    ''' Starts a discount lookup for a non-blank code. The button is disabled and relabelled first,
    ''' so a second click cannot start another thread while one runs.
    ''' </summary>
    Private Sub buttCheckDiscount_Click(sender As Object, e As EventArgs) Handles buttCheckDiscount.Click
        If txtDiscountCode.Text.Trim = "" Then
            mPrompt("You must enter a discount code", "Discount Lookup", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        buttCheckDiscount.Enabled = False
        buttCheckDiscount.Text = "Please Wait..."

        Dim My_Thread As New System.Threading.Thread(AddressOf Discount_Lookup__Thread)
        My_Thread.Start()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and passes its result string to Discount_Lookup__Finished through
    ''' Me.Invoke. That call runs the handler on the UI thread and blocks the worker until it
    ''' returns. Here the string stays empty.
    ''' </summary>
    Private Sub Discount_Lookup__Thread()
        Dim My_Code As String = ""

        Me.Invoke(New PassStringDelegate(AddressOf Discount_Lookup__Finished), New Object() {My_Code})
    End Sub

#Region "Services"
    ''' <summary>
    ''' Lists the selected location's services; each item's Tag is the service ID. Services that are
    ''' still checked keep their tick.
    ''' </summary>
    Private Sub Setup_Services()
        ' BeginUpdate and EndUpdate hold off redraws while the list is rebuilt.
        lvServices.BeginUpdate()
        lvServices.Items.Clear()
        If Not IsNothing(Selected_Location) Then
            For Each Serv In Selected_Location.Services
                Dim itm As ListViewItem = lvServices.Items.Add(Serv.Title, Serv.getIconID)
                itm.Tag = Serv.ID
                ' The bounds check keeps an ID outside Services_Checked from throwing; such a
                ' service is listed unticked. Ticks set here raise ItemChecked, which
                ' lvServices_ItemChecked ignores while the list lacks focus.
                If Serv.ID >= 0 AndAlso Serv.ID <= Services_Checked.GetUpperBound(0) AndAlso Services_Checked(Serv.ID) Then itm.Checked = True
            Next
        End If
        lvServices.EndUpdate()
    End Sub

    ''' <summary>
    ''' Finds the first service with this ID at the selected location and checks it. An ID not
    ''' offered there, or no location, changes nothing.
    ''' </summary>
    Private Sub Services_Check_This(ByVal ID As Integer)
        If IsNothing(Selected_Location) Then Exit Sub
        For Each Serv In Selected_Location.Services
            If Serv.ID = ID Then
                Services_Check_This(Serv)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks a service as asked for: its flag, the selected list (once) and the task it gives.
    ''' </summary>
    Private Sub Services_Check_This(ByVal Serv As PRIRELOR.Location.Service_Header__Detail)
        ' IDs outside the flag array are still added to the selected list, just without a flag.
        If Serv.ID >= 0 AndAlso Serv.ID <= Services_Checked.GetUpperBound(0) Then Services_Checked(Serv.ID) = True
        If Not Selected_Services.Contains(Serv) Then Selected_Services.Add(Serv)
        ' The most recently checked service becomes the header service, and the current task is
        ' recomputed from that state.
        Selected_Header_Service = Serv
        Screen_Detail.Current_Task = Get_Task_Short()
    End Sub

    ''' <summary>
    ''' Clears the flag and removes every selected service with this ID. If the header service was
    ''' removed or none was set, the first remaining one becomes the header. Example: with [CDU,
    ''' Trunk] selected and Trunk as header, unticking Trunk leaves [CDU] with CDU as header, and
    ''' unticking CDU then leaves none.
    ''' </summary>
    Private Sub Services_UnCheck_This(ByVal ID As Integer)
        If ID >= 0 AndAlso ID <= Services_Checked.GetUpperBound(0) Then Services_Checked(ID) = False
        Selected_Services.RemoveAll(Function(x) x.ID = ID)
        If IsNothing(Selected_Header_Service) OrElse Selected_Header_Service.ID = ID Then
            Selected_Header_Service = If(Selected_Services.Count > 0, Selected_Services(0), Nothing)
        End If
        Screen_Detail.Current_Task = Get_Task_Short()
    End Sub

    ''' <summary>
    ''' Only ticks made by the dispatcher (the list has focus) are handled; ticks set by code are not.
    ''' </summary>
    Private Sub lvServices_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvServices.ItemChecked
        If lvServices.Focused = False Then Exit Sub
        ' The item text is the title the service pass matches on, and the Tag holds the service ID
        ' set in Setup_Services.
        lvServices__Item_Check(e.Item.Text, e.Item.Checked, False, sInt(e.Item.Tag))
    End Sub
#End Region
End Class
