' Handles what happens when a service is checked or unchecked on the call screen, checks whether
' the selected location offers that service at the current or scheduled time, and closes calls as
' quotes. lvServices__Item_Check maps the list title to a Services value and records it in the
' shared Services_Checked array. It then lets Check_Service move the call between the two
' Lafayette locations, and after that runs the availability check, the location notes, the screen
' toggles and the requirement refresh, in that order. Availability is judged against the shared
' NowTime, which the schedule buttons switch between the local picker value and TempTime before
' re-running the check with an empty title. Selected_Location indexes Locs.Location throughout,
' and Check_Service may change it partway through a check.
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'Call Screen Settings

#Region " save information for the call"

#Region " Locations"

#End Region
#End Region

#Region " Services "

#End Region

#Region " List Selected"

    ''' <summary>
    ''' Takes the list item's title, its new check state and the Hunter flag. The Services_Checked
    ''' entry is written before Check_Service runs, so a call that Check_Service reroutes still
    ''' keeps the check even though the rest of this method is skipped. An empty or unmatched title,
    ''' as the schedule buttons send, leaves Service_ID at 0. With oChecked False, only entry 0 is
    ''' then cleared, and the method just reapplies the toggles below from the existing checks.
    ''' </summary>
    Private Sub lvServices__Item_Check(ByVal sTitle As String, ByVal oChecked As Boolean, ByVal oHunt_Checked As Boolean)

        Dim Ind As Integer
        Dim Service_ID As Services

        ' Hidden on every pass, so the quote box stays visible only while the locksmith checks
        ' further down show it again.
        txtLSQuote.Visible = False
        Select Case sTitle
            Case "Car Door Unlocking"
                Service_ID = Services.CDU
                ' Each note in this first Select shows the moment the item is checked, whatever
                ' the pricing setting; unchecking shows nothing.
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Trunk Opening"
                Service_ID = Services.Trunk
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Gas Delivery"
                Service_ID = Services.Gas
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Jumpstart"
                Service_ID = Services.Jump
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Tire Change"
                Service_ID = Services.TireChange
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Air Service"
                Service_ID = Services.Air
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Lock Pick"
                Service_ID = Services.Pick
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Auto Locksmith"
                Service_ID = Services.LS_Auto
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Res Locksmith"
                Service_ID = Services.LS_Res
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Case "Bus Locksmith"
                Service_ID = Services.LS_Bus
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If

            ' This title matches but assigns nothing, so Service_ID stays 0, the same as for an
            ' unmatched title.
            Case "Medium Duty Tire"

            Case "Battery Assist"
                Service_ID = Services.Battery
                If oChecked Then
                    '09/11/2017
                    If Locs.Location(Selected_Location).Note_CDU <> "" Then
                        MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            ' These four titles show no note at this stage.
            Case "Message"
                Service_ID = Services.Message
            Case "Towing Service"
                Service_ID = Services.Tow
            Case "Ultimate Lock"
                Service_ID = Services.Ult_Lock
            Case "Vehicle Inspection"
                Service_ID = Services.VI
        End Select

        '2012-04-19 Hunter select
        If oHunt_Checked Then
            ' With Hunter select, Service_ID becomes the lowest already-checked index from 1 up. If
            ' nothing is checked, Service_ID keeps the value from the title.
            For Ind = 1 To Services_Checked.GetUpperBound(0)
                If Services_Checked(Ind) Then Service_ID = Ind : Exit For
            Next
        End If

        'Populate Check list
        Services_Checked(Service_ID) = oChecked
        'Vehicle Problem Verification
        If Not Check_Service(Service_ID) Then Exit Sub  'Bypass Problem Code Checks

        'New 2016.01.13
        If Locs.Location(Selected_Location).Loc_Set(Loc_Settings.NewPricing_Active) Then

            ' Reached only when Check_Service returned True and the location has NewPricing_Active
            ' set. Only a check, not an uncheck, runs the availability test and the per-service
            ' notes.
            If oChecked Then
                ' lvServices_ItemCheck__Check shows its own message when the service is not
                ' available now; the notes below still follow either way.
                lvServices_ItemCheck__Check(Service_ID)

                Select Case sTitle
                    Case "Car Door Unlocking"
                        If Locs.Location(Selected_Location).Note_CDU <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case "Trunk Opening"
                        If Locs.Location(Selected_Location).Note_Trunk <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_Trunk, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case "Gas Delivery"
                        If Locs.Location(Selected_Location).Note_Gas <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_Gas, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case "Jumpstart"
                        If Locs.Location(Selected_Location).Note_JS <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_JS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case "Tire Change"
                        If Locs.Location(Selected_Location).Note_Tire <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_Tire, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case "Air Service"

                    Case "Lock Pick"
                        If Locs.Location(Selected_Location).Note_Pick <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_Pick, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Case "Auto Locksmith"
                        If Locs.Location(Selected_Location).Note_LS <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        ' The quote box appears only for a new call, outside one named dispatch
                        ' center, at one of three named locations. Example: a new Auto Locksmith
                        ' call at Milwaukee shows it, while the same service on any other call
                        ' type leaves it hidden from the reset at the top.
                        If Screen_Detail.CallType = CallTypes.New_Call And My_Settings.MeMe.Dispatch_Center <> "Signal Communications" Then
                            If Locs.Location(Selected_Location).Loc_Name = "Brevard County North" Or Locs.Location(Selected_Location).Loc_Name = "Brevard County South" Or Locs.Location(Selected_Location).Loc_Name = "Milwaukee" Then    '2016.04.06 added Milwaukee
                                txtLSQuote.Visible = True
                            End If
                        End If
                    Case "Res Locksmith"
                        If Locs.Location(Selected_Location).Note_LS <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        If Screen_Detail.CallType = CallTypes.New_Call And My_Settings.MeMe.Dispatch_Center <> "Signal Communications" Then
                            If Locs.Location(Selected_Location).Loc_Name = "Brevard County North" Or Locs.Location(Selected_Location).Loc_Name = "Brevard County South" Or Locs.Location(Selected_Location).Loc_Name = "Milwaukee" Then    '2016.04.06 added Milwaukee
                                txtLSQuote.Visible = True
                            End If
                        End If
                    Case "Bus Locksmith"
                        If Locs.Location(Selected_Location).Note_LS <> "" Then
                            MessageBox.Show(Locs.Location(Selected_Location).Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        If Screen_Detail.CallType = CallTypes.New_Call And My_Settings.MeMe.Dispatch_Center <> "Signal Communications" Then
                            If Locs.Location(Selected_Location).Loc_Name = "Brevard County North" Or Locs.Location(Selected_Location).Loc_Name = "Brevard County South" Or Locs.Location(Selected_Location).Loc_Name = "Milwaukee" Then    '2016.04.06 added Milwaukee
                                txtLSQuote.Visible = True
                            End If
                        End If

                    Case "Medium Duty Tire"

                    Case "Battery Assist"
                    Case "Message"

                    Case "Towing Service"

                    Case "Ultimate Lock"
                        ' Shows the script for this service, then presses buttCallRequired in
                        ' code, so that button's action follows straight after the message is
                        ' closed.
                        MessageBox.Show("Ultimate Lock: Take Call and say, A locksmith will call you to schedule the service." & vbNewLine & "If City is not in the System, Take the call and close as ‘Unknown Area’" & vbNewLine, "Ultimate Lock", MessageBoxButtons.OK)
                        buttCallRequired.PerformClick()
                End Select
            End If
        End If

        'Hide general Models when other services are selected
        If Services_Checked(9) Then
            ' General_Models_Listed flips only when the state of Services_Checked(9) differs from
            ' it, so Refresh__MM and Check_Model_Selection run once per change rather than on
            ' every check.
            If General_Models_Listed Then
                General_Models_Listed = False : Refresh__MM() : Check_Model_Selection()
            End If
        Else
            If Not General_Models_Listed Then
                General_Models_Listed = True : Refresh__MM() : Check_Model_Selection()
            End If
        End If

        'Dont need to know key location for Jumpstart, Car Door Unlocking or Trunk Opening.
        If Services_Checked(1) Then
            ' The key-location label, the car picture and the value show only while
            ' Services_Checked(1) is set.
            lblKeyLoc.Visible = True : pbCar.Visible = True : lblKeyLocation.Visible = True
        Else
            lblKeyLoc.Visible = False : pbCar.Visible = False : lblKeyLocation.Visible = False
        End If


        'Add a note if user tries make a 1800 call
        If Services_Checked(6) Or Services_Checked(9) Or Services_Checked(10) Or Services_Checked(8) Then
            ' Other__KnoxLockdown(True) runs only when all of these hold: one of entries 6, 8, 9
            ' or 10 is checked, the location is Knoxville, the call is new, and the callback box
            ' is blank after trimming.
            If Locs.Location(Selected_Location).Loc_Name = "Knoxville" Then
                If Screen_Detail.CallType = CallTypes.New_Call Then
                    If txtCallBack.Text.Trim() = "" Then
                        Other__KnoxLockdown(True)
                    End If
                End If
            End If
        End If

        ' Runs on every pass that gets past Check_Service, after the toggles above are in place.
        Refresh__Screen()
        Service_Disbled = False

        'Show Notes
        If oChecked Then
            If Screen_Detail.CallType = CallTypes.New_Call Then
                ' Service notes appear only when a service is checked on a new call; unchecks and
                ' other call types skip them. Refresh_Requirement_List then runs last, so the
                ' requirements reflect the final Services_Checked.
                Show__Service_Note()
            End If
        End If

        '=== Create Requirement List ==============================================================
        Refresh_Requirement_List()

    End Sub

    ''' <summary>
    ''' Returns False when it has moved the call to the other Lafayette location, which tells
    ''' lvServices__Item_Check to stop; True means carry on. LS_Auto, LS_Bus, LS_Res and Pick go to
    ''' the locksmith location, while CDU, Air, Jump and TireChange go to the plain one; other
    ''' services never reroute. Example: LS_Res checked while Lafayette is selected sets
    ''' Selected_Location to the Lafayette Locksmith index, calls Area_Selected(False) and returns
    ''' False.
    ''' </summary>
    Private Function Check_Service(ByVal iSer As Services) As Boolean
        'Problem Verification

        Dim Ind As Integer
        Dim iLafayette As Integer = 0
        Dim iLafayette_LS As Integer = 0

        'Find Lafayette and Lafayette Locksmith Locations
        For Ind = 1 To Locs.Location.GetUpperBound(0)
            ' Index 0 is not searched, which lets 0 stand for not found. The loop stops once both
            ' indexes are set, so a later entry with the same name is not reached after that.
            If Locs.Location(Ind).Loc_Name = "Lafayette" Then iLafayette = Ind
            If Locs.Location(Ind).Loc_Name = "Lafayette Locksmith" Then iLafayette_LS = Ind
            If iLafayette <> 0 And iLafayette_LS <> 0 Then Exit For
        Next

        ' If either location is missing from Locs.Location, no rerouting is possible and every
        ' service passes.
        If iLafayette = 0 Or iLafayette_LS = 0 Then Return True

        Select Case iSer
            Case Services.CDU
                'Lafayette Locksmith - Send them to Lafayette
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette Locksmith" Then
                    Selected_Location = iLafayette : Area_Selected(False)
                    Return False
                End If
            Case Services.Air
                'Lafayette Locksmith - Send them to Lafayette
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette Locksmith" Then
                    Selected_Location = iLafayette : Area_Selected(False)
                    Return False
                End If
            Case Services.Jump
                'Lafayette Locksmith - Send them to Lafayette
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette Locksmith" Then
                    Selected_Location = iLafayette : Area_Selected(False)
                    Return False
                End If
            Case Services.LS_Auto
                'Lafayette - Send them to Lafayette Locksmith
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette" Then
                    Selected_Location = iLafayette_LS : Area_Selected(False)
                    Return False
                End If
            Case Services.LS_Bus
                'Lafayette - Send them to Lafayette Locksmith
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette" Then
                    Selected_Location = iLafayette_LS : Area_Selected(False)
                    Return False
                End If
            Case Services.LS_Res
                'Lafayette - Send them to Lafayette Locksmith
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette" Then
                    Selected_Location = iLafayette_LS : Area_Selected(False)
                    Return False
                End If
            Case Services.Message

            Case Services.Pick
                'Lafayette - Send them to Lafayette Locksmith
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette" Then
                    Selected_Location = iLafayette_LS : Area_Selected(False)
                    Return False
                End If
            Case Services.TireChange
                'Lafayette Locksmith - Send them to Lafayette
                If Locs.Location(Selected_Location).Loc_Name = "Lafayette Locksmith" Then
                    Selected_Location = iLafayette : Area_Selected(False)
                    Return False
                End If
            Case Services.Tow
            Case Services.Trunk
            Case Services.Ult_Lock
        End Select

        Return True

    End Function

    ''' <summary>
    ''' Returns True as soon as one schedule detail of a matching service allows NowTime; otherwise
    ''' it shows a message and returns False. Ult_Lock is looked up as LS_Res. Both loops start at
    ''' 1, so entry 0 of Services and Details is not read.
    ''' </summary>
    Private Function lvServices_ItemCheck__Check(ByVal iSer_Check As Integer) As Boolean
        'Check if the Action is available!

        Dim Ind As Integer
        Dim Ind2 As Integer
        Dim Ind3 As Integer
        Dim sAvail As String = ""
        Dim Service_ID As Integer = iSer_Check

        'Convert General Type into Bus\Res\Auto Type
        If Service_ID = Services.Ult_Lock Then Service_ID = Services.LS_Res
        Dim bFlg As Boolean = False
        ' Every service entry with the matching ID is scanned, so more than one entry for a
        ' service simply adds details to try.
        For Ind = 1 To Locs.Location(Selected_Location).Services.GetUpperBound(0)
            If Locs.Location(Selected_Location).Services(Ind).ID = Service_ID Then
                For Ind2 = 1 To Locs.Location(Selected_Location).Services(Ind).Details.GetUpperBound(0)
                    ' A detail whose start and end share the same hour and minute has no time
                    ' limit and is checked only for its day. Any other detail is skipped whenever
                    ' Time_Within reports NowTime outside its window, with the location's TimeAdj
                    ' minus Time_Zone passed as the offset. Example: 08:00 to 08:00 counts as all
                    ' day.
                    If (Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_End.Hour <> Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_Start.Hour Or Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_End.Minute <> Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_Start.Minute) AndAlso Not Time_Within(NowTime, Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_Start, Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_End, Locs.Location(Selected_Location).TimeAdj - Time_Zone) Then Continue For
                    ' Weekday with Sunday first, minus 1, gives 0 for Sunday through 6 for
                    ' Saturday, matching Days(0 To 6); a Wednesday NowTime reads Days(3).
                    If Not Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Days(Weekday(NowTime, FirstDayOfWeek.Sunday) - 1) Then
                        ' sAvail is rebuilt for each detail that fails on its day, so the message
                        ' lists only the days of the last such detail.
                        sAvail = ""
                        For Ind3 = 0 To 6
                            If Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Days(Ind3) Then sAvail &= WeekdayName(Ind3 + 1, False, FirstDayOfWeek.System) & vbNewLine
                        Next
                        bFlg = True
                    Else
                        Return True
                    End If
                Next
            End If
        Next

        ' The day list appears only when some detail passed the time test, failed the day test and
        ' has at least one day set. No matching service, every detail skipped on time, or a
        ' failing detail with no days set all give the does-not-perform message.
        If bFlg And sAvail <> "" Then
            MessageBox.Show("This service is only provided on the following days; " & vbNewLine & vbNewLine & sAvail, "Service", MessageBoxButtons.OK)
        Else
            MessageBox.Show(Locs.Location(Selected_Location).Loc_Name & " does not perform that service.", "Service", MessageBoxButtons.OK)
        End If

        Return False


    End Function

    ''' <summary>
    ''' Same walk and rules as lvServices_ItemCheck__Check, but with no messages, so availability
    ''' can be tested without showing anything. False covers both "not offered" and "not available
    ''' now".
    ''' </summary>
    Private Function lvServices_ItemCheck__Check_Silent(ByVal iSer_Check As Integer) As Boolean
        'Check if the Action is available!

        Dim Ind As Integer
        Dim Ind2 As Integer
        Dim Service_ID As Integer = iSer_Check

        'Convert General Type into Bus\Res\Auto Type
        If Service_ID = Services.Ult_Lock Then Service_ID = Services.LS_Res
        For Ind = 1 To Locs.Location(Selected_Location).Services.GetUpperBound(0)
            If Locs.Location(Selected_Location).Services(Ind).ID = Service_ID Then
                For Ind2 = 1 To Locs.Location(Selected_Location).Services(Ind).Details.GetUpperBound(0)
                    If (Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_End.Hour <> Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_Start.Hour Or Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_End.Minute <> Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_Start.Minute) AndAlso Not Time_Within(NowTime, Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_Start, Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Time_End, Locs.Location(Selected_Location).TimeAdj - Time_Zone) Then Continue For
                    ' The empty Then branch lets a detail that is closed today fall through to the
                    ' next detail.
                    If Not Locs.Location(Selected_Location).Services(Ind).Details(Ind2).Days(Weekday(NowTime, FirstDayOfWeek.Sunday) - 1) Then
                    Else
                        Return True
                    End If
                Next
            End If
        Next

        Return False

    End Function

    Private Sub lvServices_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvServices.SelectedIndexChanged

    End Sub

#End Region

#Region " Region Selected"
    Private Sub lvAreas_RegionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAreas.RegionChanged

    End Sub
#End Region

#Region " Area Selected"
    Private Sub lvAreas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvAreas.SelectedIndexChanged

    End Sub

#End Region


#Region " Close Issues "

    Private Sub buttQuoteETAPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuoteETAPrice.Click

        ' Closing as a quote needs a location first; lblTitle showing UNKNOWN stops here.
        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Return
        End If

        ' Only Yes carries on; No and Cancel both abort.
        If MsgBox("Close call as a ETA/Price Quote, Are you sure?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub

        ' Each quote button passes its own code to Other__Close_Quoted, and this one sends no
        ' reason text. The form closes only when that call returns True.
        If Other__Close_Quoted(6, "") Then Me.Close()

    End Sub

    Private Sub buttQuoteDisconnected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuoteDisconnected.Click

        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Return
        End If

        If MsgBox("Close call as a Disconnected Quote, Are you sure?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub

        ' Same flow as the ETA/Price button, with code 7 and no reason text.
        If Other__Close_Quoted(7, "") Then Me.Close()

    End Sub

    Private Sub buttQuoteOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttQuoteOther.Click
        'Adds an other option that doesn't give a price or ETA

        If lblTitle.Text = "UNKNOWN" Then
            MsgBox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Return
        End If


        ' The InputBox starts with the area text. Cancelling it returns an empty string, which
        ' still goes on to the confirmation and is passed as the reason.
        Dim sWhy As String = InputBox("Please define other.", "Other Quote", txtArea.Text.Trim()).Trim()
        If MsgBox("Close call as a Other Quote, Are you sure?" & vbNewLine & sWhy, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Close Quote") <> MsgBoxResult.Yes Then Exit Sub

        ' Code 8 is sent together with the typed reason.
        If Other__Close_Quoted(8, sWhy) Then Me.Close()

    End Sub

#End Region

#Region "Schedule"

    Private Sub buttScheduleRoadSide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttScheduleRoadSide.Click

        ' Setting NowTime to the local picker value makes the availability checks judge the
        ' scheduled time instead of the present. The pickers stay locked until buttCancelSch
        ' unlocks them.
        NowTime = dtpSchTech_Local.Value
        buttChangeTime.Enabled = True
        lblTechSch.Text = "Roadside - " & dtpSchTech.Value
        dtpSchTech.Enabled = False
        dtpSchTech_Local.Enabled = False

        ' An empty title with False flags changes no real service check and only refreshes the
        ' screen from the current checks.
        lvServices__Item_Check("", False, False)

    End Sub

    Private Sub buttSch_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSch_Cancel.Click

    End Sub

    Private Sub buttCancelSch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttCancelSch.Click

        lblTechSch.Text = "Roadside"
        dtpSchTech.Enabled = True
        dtpSchTech_Local.Enabled = True
        ' Undoes buttScheduleRoadSide: NowTime goes back to TempTime, whose value is not set in
        ' this file, and the screen is refreshed the same way.
        NowTime = TempTime
        buttChangeTime.Enabled = False
        lvServices__Item_Check("", False, False)
    End Sub

    Private Sub dtpSchTech_Local_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpSchTech_Local.ValueChanged
        'Update Central TimeZone
        If Not dtpSchTech_Local.Focused Then Exit Sub
        Dim dtmNew As DateTime = dtpSchTech_Local.Value
        ' Local time minus Time_Zone plus the location's TimeAdj gives the central time. Example:
        ' 10:00 local with Time_Zone 1 and TimeAdj 0 gives 09:00.
        dtmNew = dtmNew.AddHours(Time_Zone * -1)
        dtmNew = dtmNew.AddHours(Locs.Location(Selected_Location).TimeAdj)
        dtpSchTech.Value = dtmNew
    End Sub

#End Region

    Private Sub buttFax_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttFax_Refresh.Click

    End Sub
End Class
