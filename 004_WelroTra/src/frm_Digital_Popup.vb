' A pop-up counts down the time left to take one digital job and sits in a screen slot given by
' Setup. Setup must run before the form loads, because Load reads the location, account, ID and
' expiry values that Setup stores. A 100 ms timer updates the countdown and pulses its colour, and
' it closes the form when time runs out. Pressing Fetch sends request 6510, and the matching
' response either opens a call screen built from the returned call data or shows who fetched the
' job. A remote removal message for the same UID also closes the form, and closing always unhooks
' the events and frees the slot.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_Digital_Popup

    Private tmr As Timer

    Private dTarget As Date
    Private Slot_X, Slot_Y As Integer

    ''' <summary>
    ''' Also picks the starting palette in Load: below 30 the countdown starts red-tinted, otherwise
    ''' green-tinted.
    ''' </summary>
    Private Seconds_to_Expire As Integer = 60

    Private Stage As Integer

    ''' <summary>
    ''' The current channel values of the pulsing countdown colour. get_Color changes them in steps
    ''' of Color_Step on each tick.
    ''' </summary>
    Private color_R, color_G, color_B As Integer
    ''' <summary>
    ''' True while the pulsing channels climb toward Color_Upper_Limit, and false while they fall
    ''' toward Color_Lower_Limit.
    ''' </summary>
    Private color_Up As Boolean

    Private Const Color_Upper_Limit As Integer = 235
    Private Const Color_Lower_Limit As Integer = 185
    Private Const Color_Step As Integer = 5

    ''' <summary>
    ''' Tags outgoing requests so that Connection__Response handles only the replies to this pop-up.
    ''' </summary>
    Private My_ID As Long = Misc.Get_Special_ID()

    Private Loc_ID As Long
    Private Vendor_ID As String
    Private Digital_UID As Guid
    ''' <summary>
    ''' Once true, the pop-up ignores removal messages and pulses blue for its last ten seconds.
    ''' </summary>
    Private Is_Fetched As Boolean = False

    Private Digital_Account As IDSS.Digital.Account__Detail
    Private Source_Type As Integer
    Private v1 As String
    Private v2 As String
    Private Seconds_Left As Integer = 0
    Private Vis_ID As String
    Private v3 As String
    Private v4 As String
    Private v5 As String

    Public Sub Setup(slotX As Integer, slotY As Integer, LocID As Long, VendorID As String, DigitalUID As Guid, Secs_To_Expire As Integer, DigitalAccount As IDSS.Digital.Account__Detail, _v1 As String, _v2 As String, _Vis_ID As String, _v3 As String, _v4 As String, _v5 As String)

        Seconds_to_Expire = Secs_To_Expire

        Slot_X = slotX
        Slot_Y = slotY

        Loc_ID = LocID
        Vendor_ID = VendorID
        Digital_UID = DigitalUID
        Digital_Account = DigitalAccount

        v1 = _v1
        v2 = _v2
        Vis_ID = _Vis_ID
        v3 = _v3
        v4 = _v4
        v5 = _v5

    End Sub

    Private Sub frm_Digital_Popup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Stage = 0

        Dim L As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(Loc_ID)

        If IsNothing(L) Then
            lblLocation.Text = "Unknown"
        Else
            lblLocation.Text = L.Loc_Name__Full()
            lblLocation.BackColor = L.Color_Back
            lblLocation.ForeColor = L.Color_Fore
        End If

        lblAccount.Text = Digital_Account.Account
        lblVis_ID.Text = Vis_ID

        color_Up = True
        If Seconds_to_Expire < 30 Then
            color_R = 255
            color_G = 195
            color_B = 195
        Else
            color_R = 195
            color_G = 255
            color_B = 195
        End If

        ' These are shared engine events, so Cleanup must remove the same handlers, or the closed
        ' form would keep receiving callbacks.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

        ' The countdown is measured against a fixed end time, so a late timer tick does not drift
        ' the display.
        dTarget = Now.AddSeconds(Seconds_to_Expire)

        tmr = New Timer
        AddHandler tmr.Tick, AddressOf tmr__Tick
        tmr.Interval = 100
        tmr.Start()

    End Sub

    Private Sub Connection__New_Data(e As WCF_Engine.New_Data__Details)

        If Not Is_Fetched Then
            ' The UID is read from the message's first Guid and compared with this pop-up's job,
            ' so only a removal of this job closes it.
            If e.header = 5002 Then 'Remove_Digital

                Dim _UID As Guid = e.g(0)

                If _UID = Digital_UID Then
                    ' Close runs through Invoke so that it happens on the form's own thread.
                    Me.Invoke(New MethodInvoker(AddressOf Close))
                End If

            End If
        End If

    End Sub

    Private Sub Connection__New_Data__Action(e As WCF_Engine.New_Data__Details)

    End Sub

    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        ' Responses are raised for every requester, so only those whose Page_ID equals My_ID are
        ' handled, and they are marshalled to the UI thread.
        If r.Page_ID = My_ID Then
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        End If
    End Sub
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)

        If r.Section = Sections.Active_Jobs Then
            Select Case r.header

                Case 6510

                    ' Results longer than 51 characters are treated as call data to open. Shorter
                    ' text is a fetcher's name, and empty text is a failure.
                    If r.Results.Length > 51 Then

                        Open_Fetched("", r.Results)
                        Me.Close()

                    Else

                        If String.IsNullOrEmpty(r.Results) Then
                            buttFetch.Text = "Error, Try Again"
                            buttFetch.Enabled = True

                        Else
                            buttFetch.Visible = False
                            lblMsg.Text = "Fetched by " & r.Results

                            pDetails.Visible = False
                            lblMsg.Visible = True

                            Is_Fetched = True
                            ' The ten-second end time keeps the "Fetched by" message visible
                            ' briefly before the timer closes the form.
                            dTarget = Now.AddSeconds(10)

                        End If

                    End If

            End Select
        End If
    End Sub

    Private Function get_Color(seconds As Integer) As Color

        ' In this branch R and G drop from 255 to 185, B climbs to 255 and stays, and R and G then
        ' pulse together, giving a blue pulse.
        If Is_Fetched Then 'Fetched Colouring

            If color_R = 255 Then
                color_R = Color_Lower_Limit
            End If
            If color_G = 255 Then
                color_G = Color_Lower_Limit
            End If
            If Not color_B = 255 Then
                color_B += Color_Step
            End If

            If color_Up Then

                If color_G < Color_Upper_Limit Then
                    color_G += Color_Step
                End If

                If color_R < Color_Upper_Limit Then
                    color_R += Color_Step
                Else
                    color_G = color_R
                    color_Up = False
                End If

            Else

                If color_G > Color_Lower_Limit Then
                    color_G -= Color_Step
                End If

                If color_R > Color_Lower_Limit Then
                    color_R -= Color_Step
                Else
                    color_G = color_R
                    color_Up = True
                End If

            End If

        ElseIf seconds < 30 Then 'Urgency

            If Not color_R = 255 Then
                color_R += Color_Step
            End If

            If color_Up Then

                If color_G < Color_Upper_Limit Then
                    color_G += Color_Step
                End If

                If color_B < Color_Upper_Limit Then
                    color_B += Color_Step
                Else
                    color_G = color_B
                    color_Up = False
                End If

            Else

                If color_G > Color_Lower_Limit Then
                    color_G -= Color_Step
                End If

                If color_B > Color_Lower_Limit Then
                    color_B -= Color_Step
                Else
                    color_G = color_B
                    color_Up = True
                End If

            End If

        Else

            If Not color_G = 255 Then
                color_G += Color_Step
            End If

            If color_Up Then

                If color_R < Color_Upper_Limit Then
                    color_R += Color_Step
                End If

                If color_B < Color_Upper_Limit Then
                    color_B += Color_Step
                Else
                    color_Up = False
                End If

            Else

                If color_R > Color_Lower_Limit Then
                    color_R -= Color_Step
                End If

                If color_B > Color_Lower_Limit Then
                    color_B -= Color_Step
                Else
                    color_Up = True
                End If

            End If

        End If

        Return Color.FromArgb(color_R, color_G, color_B)

    End Function

    Private Sub Cleanup()

        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

        ' Returns this pop-up's screen position so that another pop-up can use it.
        Digital.Toaster.Reclaim_Slot(Slot_X, Slot_Y)

        tmr.Stop()
        tmr.Dispose()

    End Sub

    Private Sub tmr__Tick(sender As Object, e As EventArgs)

        ' One is subtracted from the whole seconds to the end time. With 60 seconds set, the first
        ' tick shows about 59, and the form closes when the value drops below 1.
        Seconds_Left = DateDiff(DateInterval.Second, Now, dTarget) - 1

        If Seconds_Left < 1 Then
            ' Close raises FormClosing, whose Cleanup stops and disposes this timer. Return then
            ' keeps the labels from being updated on a closing form.
            Me.Close()
            Return
        End If

        lblCountDown.BackColor = get_Color(Seconds_Left)
        lblCountDown.Text = Seconds_Left.ToString & " sec"

    End Sub
    Private Sub frm_Digital_Popup_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Cleanup()

    End Sub

    Private Sub buttDismiss_Click(sender As Object, e As EventArgs) Handles buttDismiss.Click

        Me.Close()

    End Sub
    Private Sub buttFetch_Click(sender As Object, e As EventArgs) Handles buttFetch.Click
        ' The button stays disabled until a response arrives. Only the empty-result case turns it
        ' back on for a retry.
        buttFetch.Enabled = False
        buttFetch.Text = "Please Wait"

        ' The request carries this user's display name and the job UID, and it is tagged with
        ' My_ID so the reply returns here.
        Send_Data__Phaseout(6510, Loc_ID, Sections.Active_Jobs, My_ID, {mod_Local.My_Settings.MeMe.Display_Name}, Nothing, {Digital_UID})
    End Sub

    Private Sub Open_Fetched(data As String, CallData As String)

        ' The call record is rebuilt from the response text and then given the account's vendor
        ' ID, account name and, when the location is found, its name.
        Dim c As New Call_old__Detail
        c.DeCompile_3(CallData)


        Dim L As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(Digital_Account.Loc_ID)
        c.Phone_CallID = Digital_Account.Vendor_ID
        ' MA_ID stays 0 when the account's location cannot be found.
        Dim MA_ID As Int64
        If L IsNot Nothing Then
            c.Loc = L.Loc_Name
            MA_ID = L.MA_ID
        End If
        c.RCName = Digital_Account.Account

        ' When Source_Type is 200, the call screen is built with a different flag. It skips Start,
        ' the location lock and the digital panel, and only fills the interface and shows the
        ' form.
        If Source_Type = 200 Then
            Dim frm As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, c, "", "", 157, "", v1, "Standard", "", Digital_Account.Account, True, "", False, MA_ID)

            frm.DInterface = New Digital.NewCall_Interface(frm)

            With frm.DInterface
                .Account = Digital_Account.Account
                .Selected_Digital_Account = Digital_Account
                .Digital__JID = v1
                .Digital__Time_Adj = 0
                .Digital__Dispatched = Now
                .Digital__Vendor_ID = Digital_Account.Vendor_ID
                ' The seconds still shown on the countdown become the time allowed to respond on
                ' the call screen.
                .Digital__Seconds_to_Respond = Me.Seconds_Left
                .Digital__UID = Digital_UID
                .Digital__Response_Combo_ID = v2
                .Digital__Dispatch_ID = v2
                .Digital__Client_ID = Digital_Account.Client_ID
                .v3 = v3
                .v4 = v4
                .v5 = v5
                .Target__MA_ID = MA_ID
                If Digital.RSO.Is_SELVATIA_bytitle(Digital_Account.Account) Then
                    ' For accounts that pass this title check, the response combo ID becomes v2
                    ' and v4 joined by a colon.
                    .Digital__Response_Combo_ID = v2 & ":" & v4
                End If
            End With

            frm.cmbAccount.Text = Digital_Account.Account
            frm.cmbAccount.SelectedText = Digital_Account.Account

            frm.Pulsar_Digital = True

            frm.Visible = True
            Return
        End If


        Dim frm1 As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, c, "", "", 157, "", v1, "Standard", "", Digital_Account.Account, False, "", False, MA_ID)

        frm1.DInterface = New Digital.NewCall_Interface(frm1)

        With frm1.DInterface
            .Account = Digital_Account.Account
            .Selected_Digital_Account = Digital_Account
            .Digital__JID = v1
            .Digital__Time_Adj = 0
            .Digital__Dispatched = Now
            .Digital__Vendor_ID = Digital_Account.Vendor_ID
            .Digital__Seconds_to_Respond = Me.Seconds_Left
            .Digital__UID = Digital_UID
            .Digital__Response_Combo_ID = v2
            .Digital__Dispatch_ID = v2
            .Digital__Client_ID = Digital_Account.Client_ID
            .v3 = v3
            .v4 = v4
            .v5 = v5
            .Target__MA_ID = MA_ID
            If Digital.RSO.Is_SELVATIA_bytitle(Digital_Account.Account) Then
                .Digital__Response_Combo_ID = v2 & ":" & v4
            End If

            ' Start is called only after every field above is filled, so it runs with the complete
            ' job data.
            .Start()
        End With

        ' The call screen's location is locked only when the account's location exists and has
        ' Digital_Location_Lock set.
        If L IsNot Nothing AndAlso L.Setting_Read(IDSS.Location.Loc_Settings.Digital_Location_Lock) Then
            frm1.Location_Locked = True
        End If

        frm1.cmbAccount.Text = Digital_Account.Account
        frm1.cmbAccount.SelectedText = Digital_Account.Account

        frm1.Pulsar_Digital = True

        frm1.pDigital.Visible = True

        frm1.Visible = True

    End Sub

End Class
