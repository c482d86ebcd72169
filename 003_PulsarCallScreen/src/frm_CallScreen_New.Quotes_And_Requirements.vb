' Drives the requirement checklist, the GPS "no location" choice, the buttons that close a call as
' one of several quote kinds, the per-service location notes with the live popup, and a
' residential locksmith rekey price quote. The GPS button updates Call_Lat, Call_Lon and the
' button text, then rebuilds the checklist from them. Each quote button closes the form only when
' Other__Close_Quoted returns True, passing a kind number from 1 to 5. Update_LS_Show_Price stores
' LS_Service, LS_PerKey, LS_ExrtaKeys and LS_Tax in shared fields and then calls ls_Refresh__Msg,
' which reads them back to build the text for the locksmith, so the message is only current after
' a price update.
Imports System.Math
Imports System.Data.SqlClient
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form


#Region " Requirement List "

    ''' <summary>
    ''' Rebuilds txtRequirements from the current GPS and key location state. It turns red when
    ''' anything is missing and green otherwise. Bullet_List starts with a line break, so a blank
    ''' line always sits between the header and the bullets.
    ''' </summary>
    Private Sub Refresh_Requirement_List()
        Dim Not_Complete As Boolean = False 'True if we are missing requirements
        Dim Requirement_Message As String
        Dim Bullet_List As String = ""
        Dim Missing_Req As String = ""

        'Call back is checked in "checck requirments"
        'Location is checked before we bring up Tech list

        '---GPS Location---
        If My_Settings.Disable_Req_GPS = False Then 'GPS location requirement is not disabled
            ' A call counts as located when either coordinate is nonzero or the operator chose "No
            ' Loc". Declining to locate therefore meets the requirement, even though both
            ' coordinates are zero.
            If buttGetGPS.Text = "No Loc" Or Call_Lon <> 0 Or Call_Lat <> 0 Then 'we have a gps location or it can not be located
                Bullet_List = Bullet_List & vbCrLf & "GPS Location - Completed"
            Else 'Missing gps location
                Not_Complete = True
                Bullet_List = Bullet_List & vbCrLf & "GPS Location - Not Done"
                ' Missing_Req holds only the last missing item. If GPS and key location are both
                ' missing, the header names only "Vehicle's Key Location".
                Missing_Req = "GPS Location"
            End If
        End If

        '-- CDU key location'
        'We are missing a vehicle key location
        If Current_Task <> "" Then
            ' Locksmith tasks jump past the key location check, so they are never marked
            ' incomplete for a missing key location.
            If Task_Is_Locksmith(Current_Task) = True Then GoTo Dont_Show_Loc
            If Current_Task.IndexOf("CDU") > -1 Then 'Current call involves customer being locked out
                If lblKeyLocation.Text = "" Then
                    Not_Complete = True
                    Bullet_List = Bullet_List & vbCrLf & "Vehicle's Key Location - Not Done"
                    Missing_Req = "Vehicle's Key Location"
                Else
                    Bullet_List = Bullet_List & vbCrLf & "Vehicle's Key Location - Completed"
                End If
            End If
        End If
Dont_Show_Loc:
        ' Both branches write the header, the blank line and the bullets. Only the header text and
        ' the colors differ.
        If Not_Complete = True Then
            Requirement_Message = "*Requirements Have Not Been Met* (" & Missing_Req & ")"
            txtRequirements.Text = Requirement_Message & vbCrLf & Bullet_List
            txtRequirements.BackColor = Color.MistyRose
            txtRequirements.ForeColor = Color.DarkRed
        Else
            Requirement_Message = "*All Requirements Met*"
            txtRequirements.Text = Requirement_Message & vbCrLf & Bullet_List
            txtRequirements.BackColor = Color.Honeydew
            txtRequirements.ForeColor = Color.DarkGreen
        End If

    End Sub

    ''' <summary>
    ''' Returns False after warning the operator when the callback box is empty or only whitespace.
    ''' This callback is the only check made here.
    ''' </summary>
    Private Function Check_Requirements() As Boolean
        'CALL BACK NUMBER
        If txtCallBack.Text.Trim = "" Then
            MessageBox.Show("You must enter a callback", "New Call", MessageBoxButtons.OK)
            Return False
        End If
        'end callback

        Return True
    End Function

#End Region

#Region " GPS and Tech Refresh"

    Private Sub tmrUpdateClocks_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateClocks.Tick
        Refresh__Clocks()
    End Sub

    Private Sub buttGetGPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttGetGPS.Click
        ' Yes captures coordinates through Other__Grab_GPS_Loc. Any other answer marks the button
        ' orange with "No Loc" and zeroes both coordinates, which Refresh_Requirement_List then
        ' treats as completed.
        If MessageBox.Show("Were you able to locate this address on the map?", "Found Location?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Other__Grab_GPS_Loc()
        Else
            buttGetGPS.BackColor = Color.Orange
            buttGetGPS.Text = "No Loc"
            Call_Lon = 0
            Call_Lat = 0
        End If
        ' The checklist is rebuilt on both branches, so the GPS line always matches the new state.
        Refresh_Requirement_List() 'gps msg
    End Sub

#End Region

#Region " buttons "

    Private Sub buttQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuote.Click
        ' A title of "UNKNOWN" means no location has been chosen. Each quote button that checks
        ' this stops before asking anything.
        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", , "Close Quote")
            Exit Sub
        End If
        ' OkCancel (1) plus AbortRetryIgnore (2) adds up to 3, the YesNoCancel style, so the box
        ' offers Yes, No and Cancel. Only Yes goes on to close.
        If MsgBox("Close call as a ETA Quote, Are you sure?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub
        ' Kind 2 is passed for the ETA quote. The form closes only if the close reports success.
        If Other__Close_Quoted(2, "") = True Then 'Closed Call
            Me.Close()
        End If
    End Sub

    Private Sub buttQuotePr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuotePr.Click
        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", , "Close Quote")
            Exit Sub
        End If
        If MsgBox("Close call as a Price Quote, Are you sure?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub
        ' Kind 1 is passed for the price quote, with no reason text.
        If Other__Close_Quoted(1, "") = True Then 'Closed Call
            Me.Close()
        End If
    End Sub

    Private Sub buttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClose.Click
        'NO SERVICE
        If Other__I_Am_Closing() = False Then Exit Sub 'Did not pass requirements
        ' The form stays open whenever Other__I_Am_Closing returns False.
        Me.Close()
    End Sub

    Private Sub buttCloseQuote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCloseQuote.Click
        'INVALID CODE
        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", , "Close Quote")
            Exit Sub
        End If
        ' InputBox returns an empty string on Cancel, so Cancel and a blank reason both abort. The
        ' trimmed check also rejects a reason made only of spaces.
        Dim Reason As String = InputBox("Please enter the reason why we can not service this call?" & vbCrLf & "Leave blank to cancel", "Not Serviceable")
        If Reason.Trim = "" Then Exit Sub
        ' Kind 3 carries the operator's reason text with it.
        If Other__Close_Quoted(3, Reason) = True Then 'Closed Call
            Me.Close()
        End If
    End Sub

    Private Sub buttQuoteNoTech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuoteNoTech.Click
        'NO TECH
        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", , "Close Quote")
            Exit Sub
        End If
        If MsgBox("Close call as a No Tech/LS Available quote, Are you sure?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub
        ' Kind 4 is passed for the no tech quote, with no reason text.
        If Other__Close_Quoted(4, "") = True Then 'Closed Call
            Me.Close()
        End If
    End Sub

    Private Sub buttQuoteCoverage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuoteCoverage.Click
        'Not in coverage area
        Dim Reason As String = InputBox("Please enter the area's name that we do not cover and any additional information you have." & vbCrLf & "Leave blank to cancel", "Not Serviceable", txtArea.Text)
        If Reason.Trim = "" Then Exit Sub
        If MsgBox("Close call as a No Coverage quote, Are you sure?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub
        ' Any exception from closing is shown to the operator and the form stays open.
        Try
            ' Kind 5 carries the area text as its reason.
            If Other__Close_Quoted(5, Reason) = True Then 'Closed Call
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Close Quote")
        End Try
    End Sub

    Private Sub buttLive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttLive.Click
        ' IgnoreBlock is True, so this button shows the popup even when popups are turned off in
        ' settings.
        Show__Popup(, True)
    End Sub

    ''' <summary>
    ''' For each checked service, warns when the current time code does not offer it, then shows the
    ''' location's note for that service if one is set. Several checked services can each raise a
    ''' warning and a note in turn.
    ''' </summary>
    Private Sub Show__Service_Note()

        If Selected_Location = 0 Then Exit Sub
        ' Locations on the new pricing exit before any warning or note is shown.
        If Locs.Location(Selected_Location).Loc_Set(Loc_Settings.NewPricing_Active) = True Then Exit Sub 'We do not show special notes for pricing locations

        ' The Services_Checked indexes used here are 1 locks, 11 trunk, 2 gas, 3 jumpstart, 4 and
        ' 5 tire, 6 pickup, 8 to 10 locksmith, and 7 and 12 for services that are never offered.
        If Services_Checked(1) = True Then 'locks
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_CDU = False Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover()
            End If
            If Locs.Location(Selected_Location).Note_CDU <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        If Services_Checked(11) = True Then 'trunk
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Trunk = False Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover("This Location's Techs can not open trunks, treat this call as a locksmith")
            End If
            If Locs.Location(Selected_Location).Note_Trunk <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_Trunk, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        If Services_Checked(2) = True Then 'gas
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Gas = False Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover()
            End If
            If Locs.Location(Selected_Location).Note_Gas <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_Gas, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        If Services_Checked(3) = True Then 'jumpstart
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Jump = False Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover()
            End If
            If Locs.Location(Selected_Location).Note_JS <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_JS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' Tire install and tire change both test Used_Tire and show Note_Tire. If both are
        ' checked, the warning and the note appear twice.
        If Services_Checked(4) = True Then 'tireinstall
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Tire = False Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover()
            End If
            If Locs.Location(Selected_Location).Note_Tire <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_Tire, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        If Services_Checked(5) = True Then 'tire change
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Tire = False Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover()
            End If
            If Locs.Location(Selected_Location).Note_Tire <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_Tire, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        If Services_Checked(6) = True Then 'pickup
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Pick = False Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover()
            End If
            If Locs.Location(Selected_Location).Note_Pick <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_Pick, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        If Services_Checked(9) = True Or Services_Checked(8) = True Or Services_Checked(10) = True Then 'locksmith
            ' The time code's LS_Avail must be exactly "No" to trigger the warning. Any other text
            ' counts as available.
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).LS_Avail = "No" Then
                'We do not provide that service at this time.
                Show__Service_Note_NoCover()
            End If
            If My_Settings.My_Center <> "" Then
                ' A center name containing SIGNAL in any case forces the live popup, even when
                ' popups are disabled.
                If My_Settings.My_Center.ToUpper.IndexOf("SIGNAL") > -1 Then Show__Popup(, True)
            End If
            If Locs.Location(Selected_Location).Note_LS <> "" Then
                MessageBox.Show(Locs.Location(Selected_Location).Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' Services 7 and 12 always get the no-cover warning, whatever the time code says.
        If Services_Checked(7) = True Or Services_Checked(12) = True Then 'winch,transport, parts
            'We do not provide that service at this time.
            Show__Service_Note_NoCover()
        End If

    End Sub

    ''' <summary>
    ''' Shows the message, then prepends it to txtImportantInfo with no separator. It sets
    ''' Service_Disbled and calls Refresh__AddEnable so the add controls reflect the blocked
    ''' service.
    ''' </summary>
    Private Sub Show__Service_Note_NoCover(Optional ByVal sMsg As String = "We do not provide that service at this time.")
        MsgBox(sMsg)
        txtImportantInfo.Text = sMsg & txtImportantInfo.Text

        Service_Disbled = True
        Refresh__AddEnable()

    End Sub

    Private Sub Show__Popup(Optional ByVal OverrideMessage As String = "", Optional ByVal IgnoreBlock As Boolean = False)

        ' The disabled setting is honored only when the caller does not pass IgnoreBlock.
        If My_Settings.Disable_Popup = True And IgnoreBlock = False Then Exit Sub 'Popups are disabled

        Dim Live_Message As String = ""
        Dim Live_City As String = ""
        Refresh__Popup_Get_LiveText(Live_Message, Live_City)
        ' With no live text and no city there is nothing to show, so even forced popups stop here.
        If Live_Message = "" And Live_City = "" Then Exit Sub

        ' An override replaces only the message. It never creates a popup when the live text was
        ' empty.
        If OverrideMessage <> "" Then Live_Message = OverrideMessage


        ' LocInfo is the location info followed by a blank line. The area message is appended
        ' after it with a leading "*" only when the area has one.
        Dim LocInfo As String = Locs.Location(Selected_Location).Loc_Info & vbCrLf & vbCrLf

        With Locs.Area(Selected_Area)
            If .Message <> "" Then
                LocInfo &= "*" & Locs.Area(Selected_Area).Message & vbCrLf & vbCrLf
            End If
        End With


        ' The popup gets the live text, the login name, the location's colors and name, and the
        ' built info block.
        Dim LB As New frm_CallScreen_Area(Live_Message, Live_City, My_Settings.Login_Name,
                                          Locs.Location(Selected_Location).Color_Back, Locs.Location(Selected_Location).Color_Fore, Locs.Location(Selected_Location).Loc_Name, LocInfo)

        If My_Settings.My_Center <> "" Then
            If My_Settings.My_Center.ToUpper.IndexOf("SIGNAL") > -1 Then 'we are logged into the signal center
                ' Index 1 is the second tab, which is selected for the signal center.
                LB.TabControl1.SelectTab(1)
            End If
        End If


        ' Setting Visible shows the popup without blocking, so the call screen stays usable while
        ' it is open.
        LB.Visible = True
    End Sub
#End Region

#Region " LS Residential "
    ''' <summary>
    ''' Fills cmbLocksmith with eligible personnel and shows the residential locksmith panel. The
    ''' first entry has no dash, which ls_Refresh__Msg turns into "LS PLZ CALL".
    ''' </summary>
    Private Sub LS_Res_Setup()
        ' This "2" is overwritten with the location's extra amount on the next
        ' Update_LS_Show_Price.
        lblLSExtraCount.Text = "2"
        pLS_Res.Visible = True
        lblResponce.Visible = True
        cmbLocksmith.Items.Clear()
        cmbLocksmith.Items.Add("Did not talk to locksmith")
        ' The loop starts at 1, so entry 0 of Personnel is never listed.
        For i As Integer = 1 To Personnel.GetUpperBound(0)
            ' And binds tighter than Or, so this reads as (title 20 to 30) Or Owner.
            If Personnel(i).JobTitle > 19 And Personnel(i).JobTitle < 31 Or Personnel(i).JobTitle = Per.mod_Per.Job_Titles.Owner Then
                ' The tech's location list has to hold this location's ID between "*" marks.
                If ("*" & Personnel(i).Location).IndexOf("*" & Locs.Location(Selected_Location).ID_String & "*") > -1 Then 'This call involves this location and this tech's location
                    ' The entry is the ID, five spaces, a dash, a space and the name.
                    ' ls_Refresh__Msg cuts the ID back out of this layout.
                    cmbLocksmith.Items.Add(Personnel(i).ID & "     - " & Personnel(i).Per_Name)
                End If
            End If
        Next
        cmbLocksmith.Text = "Did not talk to locksmith"
    End Sub


    ''' <summary>
    ''' Handles both radio buttons. Choosing change locks shows the rekey suggestion and disables
    ''' the later question groups and the price and final groups. Choosing keep locks enables them
    ''' all again.
    ''' </summary>
    Private Sub rbLS_Res_ChangeLocks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLS_Res_ChangeLocks.CheckedChanged, rbLS_Res_KeepLocks.CheckedChanged
        If rbLS_Res_ChangeLocks.Checked = True Then
            lblResponce.Text = "Would you rather have your locks ReKeyed?  It would be cheaper than having your locks changed. (if NO call locksmith)" 'rbLS_Res_Q1
            gbLS_2.Enabled = False
            gbLS_3.Enabled = False
            gbLS_4.Enabled = False
            gbLS_5.Enabled = False
            gbPriceQuoteC.Enabled = False
            gbPriceQuoteD.Enabled = False
            gbLSRes_Final.Enabled = False
        Else
            lblResponce.Text = "Ask Questions Below"
            gbLS_2.Enabled = True
            gbLS_3.Enabled = True
            gbLS_4.Enabled = True
            gbLS_5.Enabled = True
            gbPriceQuoteC.Enabled = True
            gbPriceQuoteD.Enabled = True
            gbLSRes_Final.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Computes the rekey quote from the time code p_TC, the Q2 and Q3 answers, the keyhole count
    ''' and the extra key count. It fills the labels and shared fields, then rebuilds the message.
    ''' Example with defaults, p_TC 2, Q2 Yes, Q3 Yes, 3 keyholes, 2 extra keys and p_OOA 0: service
    ''' 55, per keyhole 2+10=12, 55+36=91, plus 4 for keys is 95, tax 7.60, total 102.60.
    ''' </summary>
    Private Sub Update_LS_Show_Price()
        If Selected_Location = 0 Then Exit Sub
        gbPriceQuoteC.Visible = True

        Dim LS_Breakin As Double = 10
        Dim LS_Breakin_ReKey As Double = 14 'do not touch
        Dim LS_Breakin_Locks As Double = 120 'do not touch
        Dim LS_Tax_Amt As Double = 0.08

        ' These are the base service prices per time code. Codes 0 and 5 both use the holiday
        ' price.
        Dim LS_Time_Break As Double = 45
        Dim LS_Time_Sched As Double = 55
        Dim LS_Time_Spcial As Double = 65
        Dim LS_Time_After As Double = 55
        Dim LS_Time_Holiday As Double = 55

        Dim LS_Key_Break As Double
        Dim LS_Key_Sched As Double
        Dim LS_Key_Spcial As Double
        Dim LS_Key_After As Double
        Dim LS_Key_Holiday As Double

        Dim LS_Extra_Amount As Byte = 2
        Dim Amt_PerKey As Double = 2
        Dim LS_Amt_OOA As Double = 0

        'DO NOT MODIFY THESE!!!!
        LS_Key_Break = 0
        LS_Key_Sched = 2
        LS_Key_Spcial = 4
        LS_Key_After = 2
        LS_Key_Holiday = 2
        'DO NOT MODIFY THESE!!!!

        'HERE we change the prices above if needed

        If Locs.Location(Selected_Location).Loc_Name = "Sacramento" Or Locs.Location(Selected_Location).Loc_Name = "Placer" Then
            ' The first two named locations share one set of higher prices, no tax, and a fixed
            ' out-of-area add-on of 45.
            LS_Breakin = 14
            LS_Breakin_ReKey = 18
            LS_Breakin_Locks = 150
            LS_Tax_Amt = 0
            LS_Time_Break = 55
            LS_Time_Sched = 65
            LS_Time_Spcial = 85
            LS_Time_After = 65
            LS_Time_Holiday = 65
            LS_Key_Break = 0
            LS_Key_Sched = 2
            LS_Key_Spcial = 6
            LS_Key_After = 2
            LS_Key_Holiday = 2
            LS_Extra_Amount = 3
            Amt_PerKey = 2
            LS_Amt_OOA = 45
        ElseIf Locs.Location(Selected_Location).Loc_Name = "Daldaza Locksmith" Then
            LS_Breakin = 10
            LS_Breakin_ReKey = 14
            LS_Breakin_Locks = 120
            LS_Tax_Amt = 0.08
            LS_Time_Break = 35
            LS_Time_Sched = 45
            LS_Time_Spcial = 55
            LS_Time_After = 45
            LS_Time_Holiday = 45
            LS_Key_Break = 0
            LS_Key_Sched = 2
            LS_Key_Spcial = 4
            LS_Key_After = 2
            LS_Key_Holiday = 2
            LS_Extra_Amount = 2
            Amt_PerKey = 2

            'OOA prices changed
            Select Case p_TC
                Case 0
                    ' TC_Day is indexed by Weekday(NowTime), so the add-on follows today's time
                    ' code table for the location.
                    LS_Amt_OOA = Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime))).TC(p_TC).LP - LS_Time_Holiday
                Case 1
                    LS_Amt_OOA = Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime))).TC(p_TC).LP - LS_Time_Break
                Case 2
                    LS_Amt_OOA = Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime))).TC(p_TC).LP - LS_Time_Sched
                Case 3
                    LS_Amt_OOA = Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime))).TC(p_TC).LP - LS_Time_Spcial
                Case 4
                    LS_Amt_OOA = Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime))).TC(p_TC).LP - LS_Time_After
                Case 5
                    LS_Amt_OOA = Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime))).TC(p_TC).LP - LS_Time_Holiday
            End Select
        End If
        'DO NOT MODIFY THESE!!!!

        Dim LS_Price As Double = 0
        Dim LS_Tax_Now As Double = 0
        Dim LS_Priceoc As Double = 0
        Dim LS_KeyHole_Amt As Double = 0
        'DO NOT MODIFY THESE!!!!

        LS_ExrtaKeys = 0
        LS_Amt_PerKey = Amt_PerKey
        ' Val turns non-numeric text into 0. The count is held to 0 to 255 so it fits a Byte.
        LS_Amt_Extra = CByte(Math.Max(0, Math.Min(255, Val(txtLSExtraCount.Text))))
        lblLSExtraCount.Text = LS_Extra_Amount
        lblLSExtraPer.Text = String.Format("{0:c}", Amt_PerKey)

        Select Case p_TC
            Case 0

                LS_Priceoc = LS_Time_Holiday
                LS_KeyHole_Amt = LS_Key_Holiday
            Case 1

                LS_Priceoc = LS_Time_Break
                LS_KeyHole_Amt = LS_Key_Break
            Case 2

                LS_Priceoc = LS_Time_Sched
                LS_KeyHole_Amt = LS_Key_Sched
            Case 3

                LS_Priceoc = LS_Time_Spcial
                LS_KeyHole_Amt = LS_Key_Spcial
            Case 4

                LS_Priceoc = LS_Time_After
                LS_KeyHole_Amt = LS_Key_After
            Case 5

                LS_Priceoc = LS_Time_Holiday
                LS_KeyHole_Amt = LS_Key_Holiday
        End Select
        ' p_OOA is added before the Q3 check, so an unanswered Q3 drops it along with everything
        ' else.
        LS_Priceoc += p_OOA

        ' Q2 Yes adds the breakin rate, and Q2 No adds the rekey breakin rate. With no answer, the
        ' per keyhole amount is zero, not just the base key amount.
        If rbLS_Res_Q2_Yes.Checked = True Then
            LS_KeyHole_Amt += LS_Breakin
        ElseIf rbLS_Res_Q2_No.Checked = True Then
            LS_KeyHole_Amt += LS_Breakin_ReKey
        Else
            LS_KeyHole_Amt = 0 'IF WE DO NOT Select ANYTHING_extra
        End If
        ' Q3 Yes adds the out-of-area amount, and Q3 No keeps the price as is. With no answer, the
        ' service price is zero.
        If rbLS_Res_Q3_Yes.Checked = True Then
            LS_Priceoc += LS_Amt_OOA
        ElseIf rbLS_Res_Q3_No.Checked = True Then
            LS_Priceoc += 0
        Else
            LS_Priceoc = 0 'IF WE DO NOT Select ANYTHING
        End If

        lblLSService.Text = String.Format("{0:c}", LS_Priceoc)
        lblLSKeyHole.Text = String.Format("{0:c}", LS_KeyHole_Amt)

        LS_ExrtaKeys = LS_Amt_Extra * LS_Amt_PerKey
        lblKeyHoles.Text = Val(txtLSKeyHole.Text)

        ' Val reads the keyhole text, so empty or non-numeric text counts as 0 keyholes. The total
        ' is then just the service price plus extra keys.
        LS_Price = LS_Priceoc + (LS_KeyHole_Amt * Val(txtLSKeyHole.Text))
        LS_PerKey = LS_KeyHole_Amt * Val(txtLSKeyHole.Text)
        LS_Service = LS_Priceoc

        LS_Price += LS_ExrtaKeys

        ' Formatting to two decimals rounds the tax to cents before it is stored. For example, 95
        ' times 0.08 gives 7.60.
        LS_Tax_Now = Format(LS_Price * LS_Tax_Amt, "####0.00")
        LS_Tax = LS_Tax_Now

        LS_Price += LS_Tax_Now
        lblLS_Res_Total.Text = String.Format("{0:c}", LS_Price)
        ' The service label shows the pre-tax total, which includes the keyhole and extra key
        ' amounts, not only LS_Service.
        lblLS_Res_Service.Text = String.Format("{0:c}", (LS_Price - LS_Tax_Now))
        lblLS_Res_Tax.Text = String.Format("{0:c}", LS_Tax_Now)

        gbPriceQuoteC.Visible = True
        gbPriceQuoteD.Visible = True
        ' Must run after the shared LS_ fields above are set, because the message reads them.
        ls_Refresh__Msg()
    End Sub

    ''' <summary>
    ''' Builds the rekey message from the shared fields set in Update_LS_Show_Price. The final
    ''' amount equals service plus keyholes plus extra keys plus tax, which matches the quoted
    ''' total.
    ''' </summary>
    Private Sub ls_Refresh__Msg()
        txtLSMsg.Text = ""
        Dim ETA_String As String = ""
        Dim Tax_String As String = ""

        Dim Tech_Name As String
        If cmbLocksmith.Text.IndexOf("-") = -1 Then
            Tech_Name = "LS PLZ CALL"
        Else
            ' This cuts two characters before the dash. For example, "17     - Name" has its dash
            ' at 7, giving Substring(0,5), which is "17" plus three spaces.
            Tech_Name = cmbLocksmith.Text.Substring(0, cmbLocksmith.Text.IndexOf("-") - 2)
        End If

        Dim Extra_Keys As String = ""
        ' The extra key suffix appears only when the extra amount is nonzero. For example, 2 keys
        ' at 2 each give "+4(2xKys)".
        If LS_ExrtaKeys <> 0 Then Extra_Keys = "+" & LS_ExrtaKeys & "(" & LS_Amt_Extra & "xKys)"

        If ls_rbSched.Checked = True Then
            ' Converts the picker's 24-hour time to 12-hour form. Hour 13 becomes 1pm, 12 stays
            ' 12pm, and hours before 12 keep their number with am.
            If ls_dtp.Value.Hour > 12 Then
                ETA_String = ls_dtp.Value.Hour - 12 & ":" & Format(ls_dtp.Value.Minute, "00") & "pm"
            ElseIf ls_dtp.Value.Hour = 12 Then
                ETA_String = ls_dtp.Value.Hour & ":" & Format(ls_dtp.Value.Minute, "00") & "pm"
            Else
                ETA_String = ls_dtp.Value.Hour & ":" & Format(ls_dtp.Value.Minute, "00") & "am"
            End If
            Extra_Keys &= " ETA " & txtLSETA.Text.Trim & " (" & ls_dtp.Value.Date & ", " & ETA_String & ")"
        End If
        ' With no tax, as on the zero-tax locations, the tax part is left out of the message.
        If LS_Tax = 0 Then
            Tax_String = ""
        Else
            Tax_String = "+ " & String.Format("{0:c}", LS_Tax) & " tax"
        End If
        ' The two messages differ only in "w/keys" for Q2 Yes and "wout/keys" otherwise.
        If rbLS_Res_Q2_Yes.Checked = True Then 'rekey
            txtLSMsg.Text = "RES.REKEY, " & Val(txtLSKeyHole.Text) & " keyhole" & IIf(Val(txtLSKeyHole.Text) > 1, "s", "") & ", w/keys VAL.ID " & Tech_Name & " $" & LS_Service & "+$" & LS_PerKey & " total " & String.Format("{0:c}", (LS_Service + LS_PerKey + LS_ExrtaKeys)) & " " & Tax_String & ": " & String.Format("{0:c}", ((LS_PerKey + LS_Tax) + LS_Service + LS_ExrtaKeys)) & Extra_Keys
        Else
            txtLSMsg.Text = "RES.REKEY, " & Val(txtLSKeyHole.Text) & " keyhole" & IIf(Val(txtLSKeyHole.Text) > 1, "s", "") & ", wout/keys VAL.ID " & Tech_Name & " $" & LS_Service & "+$" & LS_PerKey & " total " & String.Format("{0:c}", (LS_Service + LS_PerKey + LS_ExrtaKeys)) & " " & Tax_String & ": " & String.Format("{0:c}", ((LS_PerKey + LS_Tax) + LS_Service + LS_ExrtaKeys)) & Extra_Keys
        End If
    End Sub


#End Region

End Class
