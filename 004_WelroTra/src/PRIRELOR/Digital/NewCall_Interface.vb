' Drives the accept, reject and phone-call-request panel for one incoming digital job on the
' owning call screen. A one-second WinForms timer first counts down the response window and, after
' an accepted submission, animates a waiting label and periodically asks for the job status. Each
' button builds a DSettings object on the UI thread and hands it to a background thread chosen by
' the Account string; these threads talk to the motorclub service, report the result back through
' Control.Invoke to Process__Finished, and send a status packet through WCF_Engine. The UI-thread
' step disables _pDigital before most threads start, and Process__Finished enables it again.
Imports System.Threading
Imports WelroTra.Swoop
Imports Newtonsoft.Json
Imports System.ServiceModel
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.PADD
Imports WelroTra.PRIRELOR.Digital
Imports WelroTra.PRIRELOR.Calls.Misc
Imports WelroTra.PRIRELOR.Calls.General
Imports System.Web.Script.Serialization
Imports Newtonsoft.Json.Linq

Namespace PRIRELOR.Digital
Public Class NewCall_Interface
    ''' <summary>
    ''' The owning call screen; worker threads marshal their results back through its Invoke, and
    ''' its controls are cached in the fields below by the constructor.
    ''' </summary>
    Private _Owner As frm_CallScreen_New

    Private _pDigital As Panel
    Private _buttAcceptDigital As Button
    Private _buttRejectDigital As Button
    Private _buttReqCallDigital As Button
    Private _lblBoost As Label
    Friend _lblDigitalCount As Label
    Private _txtETA As TextBox

    Private Const FILE_TAG As String = "Digital Client"
    ''' <summary>
    ''' The values match Process__Finished codes: 2 shows success handling, 1 the
    ''' motorclub-connection message and 6 the expired message.
    ''' </summary>
    Enum Response_Type
        Accepted = 2
        Declined = 1
        Job_Already_Expired = 6
    End Enum

    ''' <summary>
    ''' Set to Guid.Empty by the constructor; every status packet sent through WCF_Engine carries
    ''' this value as its identifier array.
    ''' </summary>
    Public Digital__UID As Guid

    Public Digital__JID As String
    ''' <summary>
    ''' Seconds added to Now before the countdown compares it with Digital__Dispatched, so a
    ''' positive value shortens the time shown.
    ''' </summary>
    Public Digital__Time_Adj As Integer
    Public Digital__Dispatched As DateTime
    Public Digital__Vendor_ID As String
    ''' <summary>
    ''' Length of the response window; the timer subtracts the seconds elapsed since
    ''' Digital__Dispatched from it each tick.
    ''' </summary>
    Public Digital__Seconds_to_Respond As Integer
    ''' <summary>
    ''' Process__ISC__Thread splits this with Cut on ":" for the DispatchID, and Torsarix
    ''' submissions pass it whole to Submit_RET.
    ''' </summary>
    Public Digital__Response_Combo_ID As String
    Public Digital__Dispatch_ID As String
    Public Digital__Client_ID As String
    Public Digital__Title As String

    Public Target__MA_ID As Integer

    ''' <summary>
    ''' Checked by the timer and by every worker loop; once True, the timer stops on its next tick
    ''' and the retry loops leave without a further attempt.
    ''' </summary>
    Public Shutdown As Boolean = False

    Public v3 As String
    Public v4 As String
    ''' <summary>
    ''' v5 is copied into DSettings.Keys for LanneRo accepts and rejects, where
    ''' Process__LanneRo__Thread splits it with Cut on "***".
    ''' </summary>
    Public v5 As String

    ''' <summary>
    ''' Written from the worker threads: 2 after a confirmed submission, 1 after a failed one or
    ''' after any rejection.
    ''' </summary>
    Public Accept_Result As Integer = 0
    ''' <summary>
    ''' Starting at 7 makes the first status request come after three waiting cycles instead of ten;
    ''' see the tick handler.
    ''' </summary>
    Dim Check_If_Cancelled As Integer = 7

    ''' <summary>
    ''' Passed to the owner's Add_PADD_Note when an ETA is submitted while PADD.Mgr.Activated is
    ''' set.
    ''' </summary>
    Friend PADD_ID As Long

    Public Account As String
    ''' <summary>
    ''' Chooses the TowMagic and Swoop paths through is_TowMagic and is_Swoop, and is handed to the
    ''' ETA and reject dialogs; it must be set before Start or any button is used.
    ''' </summary>
    Public Selected_Digital_Account As Account__Detail


    ''' <summary>
    ''' Compares the Account string exactly, with case.
    ''' </summary>
    Public Function isLanneRo() As Boolean
        Return Account = "LanneRo"
    End Function

    ''' <summary>
    ''' Sent as CInt in the Torsarix call, so Reject is 1 and Call_Req is 2 on the wire; the ISC
    ''' thread maps it to its own response words.
    ''' </summary>
    Enum Response_Action
        Accept = 0
        Reject = 1
        Call_Req = 2
    End Enum

    ''' <summary>
    ''' Caches the owner's controls and wires the three buttons, but does not start the timer;
    ''' Account and Selected_Digital_Account have to be set and Start called afterwards.
    ''' </summary>
    Public Sub New(ByRef owner As frm_CallScreen_New)
        _Owner = owner

        With owner
            _pDigital = .pDigital
            _buttAcceptDigital = .buttAcceptDigital
            _buttRejectDigital = .buttRejectDigital
            _buttReqCallDigital = .buttReqCallDigital
            _lblDigitalCount = .lblDigitalCount
            _lblBoost = .lblBoost
            _txtETA = .txtETA
        End With

        AddHandler _buttAcceptDigital.Click, AddressOf buttAcceptDigital_Click
        AddHandler _buttRejectDigital.Click, AddressOf buttRejectDigital_Click
        AddHandler _buttReqCallDigital.Click, AddressOf buttReqCallDigital_Click

        ' Phase 1 puts the timer in countdown mode; only a successful accept in Process__Finished
        ' moves it on to phase 2.
        phase = 1
        _timer = New System.Windows.Forms.Timer
        _timer.Interval = 1000
        AddHandler _timer.Tick, AddressOf tmrDigitalTick_Tick

        Digital__UID = Guid.Empty
    End Sub

    ''' <summary>
    ''' Adjusts the panel for the account and then starts the one-second timer, so Account and
    ''' Selected_Digital_Account have to be assigned before this call.
    ''' </summary>
    Public Sub Start()
        ' These five accounts get no manual phone-call-request button.
        If Account = "Sybevia" Or Account = "Torsarix" Or Account = "Road America" Or Account = "Sybevia-Swoop" Or Account = "LanneRo" Then _buttReqCallDigital.Visible = False

        ' Torsarix jobs read the account extras; the label shows a Boost entry, with two Cut calls
        ' on cae.Data supplying the currency-formatted amount and the rate.
        If Account = "Torsarix" Then
            Dim ae As String = _Owner.get_Account_Extra()
            Do Until String.IsNullOrEmpty(ae)
                Dim cae As New Account_Extra__Detail
                cae.DeCompile(ae)
                If cae.AE_Type = Account_Extra__Detail.AE_Types.Boost Then
                    _lblBoost.Text = "Boost: " & Cleand(Cut(cae.Data, "*")).ToString("c") & vbCrLf & "Rate: " & Cut(cae.Data, "*")
                    _lblBoost.Visible = True
                End If
            Loop
        End If

        ' Called before the timer starts; its return value is not used here.
        Selected_Digital_Account.is_Swoop()
        _timer.Start()
    End Sub

    ''' <summary>
    ''' The tracking ID is the job's dispatch ID followed by the account's own tracking ID, with no
    ''' separator.
    ''' </summary>
    Friend Function get_Account_Tracking_ID() As String
        Return Digital__Dispatch_ID & Selected_Digital_Account.get_Account_Tracking_ID
    End Function
    ''' <summary>
    ''' Public entry point for an accept with an ETA supplied from outside; in the PADD paths a
    ''' usable override wins over the text box.
    ''' </summary>
    Public Sub Run_Accept(eta As String)
        Start_Accept(eta)
    End Sub

    ''' <summary>
    ''' Timer mode: 1 is the countdown, 2 writes the first waiting label, and 3 and up cycle the
    ''' dots and the status check.
    ''' </summary>
    Private phase As Integer = 0
    Private _timer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Runs on the UI thread every 1000 ms; Process__Finished and Process__Stop stop it once the
    ''' job is settled.
    ''' </summary>
    Private Sub tmrDigitalTick_Tick(sender As Object, e As EventArgs)
        If Shutdown Then
            _timer.Stop()
            Exit Sub
        End If

        If Account = "Sybevia" Then
            _timer.ToString()
        End If

        If phase = 1 Then
            ' Example: Seconds_to_Respond 90, dispatched 30 s ago and Time_Adj 5 gives 90 - (30 +
            ' 5) = 55 shown; the label can go to 0 or below on the tick that expires the job.
            Dim lapse As Integer = CInt(Digital__Seconds_to_Respond - DateDiff(DateInterval.Second, Digital__Dispatched, Now.AddSeconds(Digital__Time_Adj)))


            _lblDigitalCount.Text = lapse.ToString
            ' When time runs out, the buttons are hidden and the timer stops. Torsarix shows the
            ' job as expired. SELVATIA accounts send a call request automatically. Other accounts keep
            ' the last count.
            If lapse < 1 Then
                _timer.Stop()
                _buttAcceptDigital.Visible = False
                _buttRejectDigital.Visible = False
                _buttReqCallDigital.Visible = False
                ' Width 248 is used each time the buttons are hidden, so the label takes over
                ' their space for the final message.
                _lblDigitalCount.Width = 248

                If Account = "Torsarix" Then
                    _lblDigitalCount.Text = "Job Expired"
                    Exit Sub
                ElseIf RSO.Is_SELVATIA_bytitle(Account) Then
                    _lblDigitalCount.Text = "Requested phone call"
                    buttReqCallDigital_Click(Nothing, Nothing)
                    Exit Sub
                End If
            End If
        ElseIf phase = 2 Then
            ' Entered only once, right after an accepted submission; the next tick continues at
            ' phase 3.
            _lblDigitalCount.Text = "Waiting for response.."
            phase += 1
        ElseIf Account = "Sybevia" And phase > 12 Then
            phase = 3
        ElseIf Account <> "Sybevia" And phase > 5 Then
            phase = 3
            Try
                If Account = "Torsarix" Then

                ElseIf RSO.Is_SELVATIA_bytitle(Account) Then
                    ' The counter is incremented once per reset and triggers at 10, so the first
                    ' status request comes three resets after waiting starts (counter 7 to 10) and
                    ' then every ten resets, about every 40 seconds at one tick per second;
                    ' exceptions from the send are dropped.
                    Check_If_Cancelled += 1
                    If Check_If_Cancelled > 9 Then
                        Check_If_Cancelled = 0
                        WCF_Engine.Send_Data__Phaseout(WCF_Engine.xPacket.Digital__Status, 0, WCF_Engine.Sections.Active_Jobs,
                                            0, Nothing, Nothing, {Digital__UID})
                    End If
                ElseIf Account = "Sybevia" Then

                End If
            Catch ex As Exception

            End Try

        Else
            phase += 1
            ' Even phases get two dots and odd phases three, which gives the blinking waiting
            ' label.
            If phase = 2 Or phase = 4 Or phase = 6 Or phase = 8 Or phase = 10 Then
                _lblDigitalCount.Text = "Waiting for response.."
            Else
                _lblDigitalCount.Text = "Waiting for response..."
            End If
        End If

    End Sub
    ''' <summary>
    ''' Carries one response from the UI thread to a worker thread. ETA is a string but gets
    ''' integers assigned through implicit conversion, and ETA_Value holds the number alone; Keys is
    ''' used only by LanneRo.
    ''' </summary>
    Private Class DSettings
        Public ETA As String
        Public ETA_Value As Integer
        Public Rejection As String
        Public itype As Response_Action
        Public Callback__Number As String
        Public Callback__Name As String
        Public User_Name As String
        Public User_ID As String
        Public ETA_Extended As Integer
        Public ETA_Extended_Reason As String
        Public Rejection_Notes As String
        Public Keys As String
    End Class
    Private Sub buttAcceptDigital_Click(sender As Object, e As EventArgs)
        Start_Accept("")
    End Sub
    ''' <summary>
    ''' Works out the ETA on the UI thread, showing dialogs if needed, and then starts the account's
    ''' worker thread. Leaving early in any branch happens before _pDigital is disabled, so the
    ''' panel stays usable after a cancelled dialog or a zero ETA.
    ''' </summary>
    Private Sub Start_Accept(override_ETA As String)
        Try
            Dim o As New DSettings
            o.ETA = ""
            If Account = "LanneRo" Then
                o.Keys = v5
                o.Rejection = ""
                o.itype = Response_Action.Accept

                ' LanneRo accepts carry no ETA and return here, before the panel is disabled.
                Dim t As New Thread(AddressOf Process__LanneRo__Thread)
                t.Start(o)
                Exit Sub
            ElseIf Selected_Digital_Account.is_TowMagic Then
                If PADD.Mgr.Activated Then
                    If Not String.IsNullOrEmpty(override_ETA) Then
                        ' A non-empty override whose first number is 0 falls back to the ETA text
                        ' box, so a non-numeric override does not submit zero by itself.
                        If Misc.get_First_Number(override_ETA) = 0 Then
                            o.ETA_Value = Misc.get_First_Number(_txtETA.Text.Trim)
                        Else
                            o.ETA_Value = Misc.get_First_Number(override_ETA)
                        End If
                    Else
                        o.ETA_Value = Misc.get_First_Number(_txtETA.Text.Trim)
                    End If

                    ' Copies the number into the string ETA through implicit conversion, so both
                    ' fields hold the same value.
                    o.ETA = o.ETA_Value
                Else
                    Dim nf As New frm_Extended_ETA(Selected_Digital_Account)
                    nf.txtETA.Text = _txtETA.Text.Trim
                    nf.Refresh_ETA()
                    If nf.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
                    If nf.Selected_ETA = 0 Then Exit Sub
                    o.ETA = nf.Selected_ETA
                    o.ETA_Value = nf.Selected_ETA
                    ' The radio buttons map to fixed reason codes; "other" sends code 0 with the
                    ' typed text passed through JSON.XML_or_JSON. If more than one were checked,
                    ' the later assignment would win.
                    If nf.rbBad_Traffic.Checked Then o.ETA_Extended = 403
                    If nf.rbBad_Weather.Checked Then o.ETA_Extended = 401
                    If nf.rbBad_Other.Checked Then
                        o.ETA_Extended = 0
                        o.ETA_Extended_Reason = JSON.XML_or_JSON(nf.txtBad_Other.Text.Trim)
                    End If
                    nf.Dispose()
                End If
            ElseIf Account = "Sybevia" Or Selected_Digital_Account.is_Swoop() Then
                If PADD.Mgr.Activated Then
                    If Not String.IsNullOrEmpty(override_ETA) Then
                        If Misc.get_First_Number(override_ETA) = 0 Then
                            o.ETA_Value = Misc.get_First_Number(_txtETA.Text.Trim)
                        Else
                            o.ETA_Value = Misc.get_First_Number(override_ETA)
                        End If
                    Else
                        o.ETA_Value = Misc.get_First_Number(_txtETA.Text.Trim)
                    End If

                    o.ETA = o.ETA_Value
                Else
                    Dim nf As New frm_Extended_ETA(Selected_Digital_Account, Digital__Dispatch_ID)
                    nf.txtETA.Text = _txtETA.Text.Trim
                    nf.Refresh_ETA()
                    If nf.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
                    If nf.Selected_ETA = 0 Then Exit Sub
                    o.ETA = nf.Selected_ETA
                    o.ETA_Value = nf.Selected_ETA
                    ' Swoop jobs take the reason chosen in the dialog and always send code 0;
                    ' other accounts here use the radio-button codes.
                    If Selected_Digital_Account.is_Swoop() Then
                        o.ETA_Extended = 0
                        o.ETA_Extended_Reason = nf.Selected_ETA_Reason

                    Else
                        If nf.rbBad_Traffic.Checked Then o.ETA_Extended = 403
                        If nf.rbBad_Weather.Checked Then o.ETA_Extended = 401
                        If nf.rbBad_Other.Checked Then
                            o.ETA_Extended = 0
                            o.ETA_Extended_Reason = JSON.XML_or_JSON(nf.txtBad_Other.Text.Trim)
                        End If
                    End If
                    nf.Dispose()
                End If
            ElseIf PADD.Mgr.Activated Then
                If Not String.IsNullOrEmpty(override_ETA) Then
                    If Misc.get_First_Number(override_ETA) = 0 Then
                        o.ETA_Value = Misc.get_First_Number(_txtETA.Text.Trim)
                    Else
                        o.ETA_Value = Misc.get_First_Number(override_ETA)
                    End If
                Else
                    o.ETA_Value = Misc.get_First_Number(_txtETA.Text.Trim)
                End If

                o.ETA = o.ETA_Value
            ElseIf String.IsNullOrEmpty(override_ETA) Then
                Dim min_value As Integer = Misc.get_First_Number(_txtETA.Text.Trim)
                Dim nTime As String = InputBox("Confirm ETA", "Accept Digital", min_value).Trim
                If String.IsNullOrEmpty(nTime) Then Exit Sub
                o.ETA_Value = Misc.get_First_Number(nTime)
                o.ETA = o.ETA_Value

                If o.ETA = 0 Then
                    MessageBox.Show("ETA can only be a number and can not be zero.", "Confirm ETA")
                    Exit Sub
                End If
            Else
                ' An override is read with sInt here, not get_First_Number; if it gives 0 the user
                ' is asked as above, and the answer goes into ETA only, leaving ETA_Value at 0.
                o.ETA_Value = sInt(override_ETA)
                o.ETA = o.ETA_Value
                If o.ETA_Value = 0 Then
                    Dim min_value As Integer = Misc.get_First_Number(_txtETA.Text.Trim)
                    Dim nTime As String = InputBox("Confirm ETA", "Accept Digital", min_value).Trim
                    If String.IsNullOrEmpty(nTime) Then Exit Sub
                    o.ETA = Misc.get_First_Number(nTime)

                    If o.ETA = 0 Then
                        MessageBox.Show("ETA can only be a number and can not be zero.", "Confirm ETA")
                        Exit Sub
                    End If
                End If
            End If

            ' The PADD note is added before the thread starts, so it records the attempt, not its
            ' result.
            If PADD.Mgr.Activated Then _Owner.Add_PADD_Note(Digital__Title, "Submitting " & o.ETA & " ETA to Motorclub", PADD_ID, 0)

            o.itype = Response_Action.Accept
            o.Rejection = ""

            Dim pActivated As Boolean = PADD.Mgr.Activated
            o.User_Name = My_Settings.MeMe.Display_Name
            o.User_ID = My_Settings.MeMe.ID



            ' Disabled before the worker starts; Process__Finished enables it again on the UI
            ' thread when the thread reports back.
            _pDigital.Enabled = False

            If Selected_Digital_Account.is_TowMagic Then
                Dim t As New Thread(AddressOf Process__TowMagic__Thread)
                t.Start(o)


            ElseIf Account = "Torsarix" Then
                ' Torsarix accepts carry "X" in Rejection, replacing the empty value set above.
                o.Rejection = "X"
                Dim t As New Thread(AddressOf Process__Torsarix__Thread)
                t.Start(o)
            ElseIf Selected_Digital_Account.is_Swoop Then
                Dim t As New Thread(AddressOf Process__SybeviaSwoop__Thread)
                t.Start(o)
            ElseIf RSO.Is_SELVATIA_bytitle(Account) Then
                ' SELVATIA accepts send the user's display name and the center contact number as
                ' callback details; other paths leave these fields empty.
                o.Callback__Name = My_Settings.MeMe.Display_Name
                o.Callback__Number = My.Settings.Center_Contact
                Dim t As New Thread(AddressOf Process__ISC__Thread)
                t.Start(o)

            End If


        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Accept Digital", FILE_TAG, Shutdown)
        End Try
    End Sub



    ''' <summary>
    ''' Builds a JSON response by string concatenation and sends it through SELVATIA.send_DispResp
    ''' with retries, then reports 2 or 1 to Process__Finished and sends a status packet with the
    ''' outcome.
    ''' </summary>
    Private Sub Process__ISC__Thread(ByVal o As DSettings)
        Try
            Dim aa As String = Digital__Response_Combo_ID
            ' Dispatch_ID comes from Cut on ":" applied to the combo ID; aa is what the packet
            ' sends as LocationID for the two client IDs checked below.
            Dim Dispatch_ID As String = Cut(aa, ":")

            Dim sPacket As String = ""
            Dim rState As String = ""
            Dim rState_Notes As String = ""


            ' Every field line ends with a comma, and each Select branch ends with the ETD field,
            ' which has none, so the object is closed correctly whichever action is taken.
            sPacket += "{"
            sPacket += """ClientID"": """ & Digital__Client_ID & ""","
            sPacket += """ContractorID"": """ & Digital__Vendor_ID & ""","
            ' Only these two client IDs get a LocationID field.
            If Digital__Client_ID = "GCOAPI" Or Digital__Client_ID = "RDAM" Then
                sPacket += """LocationID"": """ & aa & ""","
            End If
            sPacket += """DispatchID"": """ & Dispatch_ID & ""","
            sPacket += """JobID"": """ & Digital__JID & ""","
            sPacket += """Source"": ""Manual"","
            ' Callback number order: the DSettings value, then My.Settings.Center_Contact, then
            ' the fixed placeholder number when both are empty.
            If String.IsNullOrEmpty(o.Callback__Number) Then
                o.Callback__Number = If(My.Settings.Center_Contact, "")
                If String.IsNullOrEmpty(o.Callback__Number) Then
                    sPacket += """ProviderPhoneNumber"": ""111-111-1111"","
                Else
                    sPacket += """ProviderPhoneNumber"": """ & o.Callback__Number & ""","
                End If
            Else
                sPacket += """ProviderPhoneNumber"": """ & o.Callback__Number & ""","
            End If
            If String.IsNullOrEmpty(o.Callback__Name) Then
                sPacket += """ProviderContactName"": """ & My_Settings.MeMe.Display_Name & ""","
            Else
                sPacket += """ProviderContactName"": """ & o.Callback__Name & ""","
            End If


            ' Only an accept sends an ETA and only a reject sends a description; every branch
            ' sends ETD "45".
            Select Case o.itype
                Case Response_Action.Accept
                    rState = "Accept"
                    sPacket += """ServiceProviderResponse"": ""Accepted"","
                    ' ETA is written without quotes, so it goes out as a JSON number; it stays
                    ' valid JSON only while o.ETA holds digits.
                    sPacket += """ETA"": " & o.ETA & ","
                    sPacket += """ETAExplanation"": """","
                    rState_Notes = o.ETA
                    sPacket += """ETD"": ""45"""

                Case Response_Action.Reject
                    rState = "Reject"
                    sPacket += """ServiceProviderResponse"": ""Rejected"","
                    sPacket += """RejectDescription"": """ & o.Rejection & ""","
                    rState_Notes = o.Rejection

                    sPacket += """ETD"": ""45"""
                Case Response_Action.Call_Req
                    rState = "Call Req"
                    sPacket += """ServiceProviderResponse"": ""PhoneCallRequested"","

                    sPacket += """ETD"": ""45"""
                Case Else
                    sPacket += """ETD"": ""45"""
            End Select
            sPacket += "}"

            ' Up to six attempts in all, whether a send returns False or throws; the attempt that
            ' moves i to 4 also sleeps one second, so the only pause comes before the fourth try.
            Dim Got_Connection As Boolean = False
            Dim i As Integer = 1
            Do
                If Shutdown Then Exit Sub
                Try

                    ' A False return is retried like an exception, and after the sixth failure
                    ' rState becomes "Could not connect" and the loop ends.
                    If SELVATIA.send_DispResp(sPacket) Then
                        Got_Connection = True
                        rState += " Submitted"
                    Else
                        If i < 6 Then
                            i += 1
                            If i = 4 Then Thread.Sleep(1000)
                            Continue Do
                        Else
                            rState = "Could not connect"
                            Loggingx.Logger.Record("Could not connect", "Process SELVATIA1", FILE_TAG, sPacket, True)
                        End If
                    End If


                    ' Reached after a success or after the final failure; either way the loop ends
                    ' here.
                    Exit Do
                Catch ex As Exception
                    rState = "Error: " & ex.Message
                    ' Each exception is logged; after the sixth, rState keeps the error text, but
                    ' only the notes are sent in the status packet.
                    If i < 6 Then
                        Loggingx.Logger.Record(ex, "Process SELVATIA2", FILE_TAG, sPacket, True)
                        i += 1
                        If i = 4 Then Thread.Sleep(1000)
                        Continue Do
                    Else
                        Loggingx.Logger.Record(ex, "Process SELVATIA3", FILE_TAG, sPacket, Shutdown)
                        Exit Do
                    End If
                End Try


            Loop
            ' Invoke runs Process__Finished synchronously on the UI thread; failures to marshal
            ' are logged and the status packet below is still sent.
            Try
                If Got_Connection Then
                    Accept_Result = 2
                    _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), 2, o)
                Else
                    Accept_Result = 1
                    _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), 1, o)
                End If
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Process_ISC_Thread - f", FILE_TAG, True)
            End Try

            Try
                ' The status array holds the action name on success or "-1" on failure, followed
                ' by the ETA or rejection text (empty for call requests).
                WCF_Engine.Send_Data__Phaseout(WCF_Engine.xPacket.Digital__Status, 6520, WCF_Engine.Sections.Active_Jobs, 0,
                                    New String() {IIf(Got_Connection, o.itype.ToString, "-1"), rState_Notes}, Nothing, {Digital__UID})
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Process_ISC_Thread - b", FILE_TAG, True)
            End Try

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Process_ISC_Thread", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Submits to Torsarix through a new service client per attempt and retries only on exceptions.
    ''' Got_Connection uses the Process__Finished codes directly: 2 submitted, 1 refused, and 0 if
    ''' every attempt threw.
    ''' </summary>
    Private Sub Process__Torsarix__Thread(ByVal o As DSettings)
        Try
            Dim Got_Connection As Integer = 0
            Dim i As Integer = 1
            Do
                If Shutdown Then Exit Sub
                Try
                    Dim s As New WelroTra.com.digital.torsarix.outbound.IoboundClient("BasicHttpBinding_Iobound")
                    ' Submit_RET gets the action as an integer and o.ETA as its last argument; for
                    ' rejections the click handler has put the rejection reason there.
                    If s.Submit_RET(Digital__Vendor_ID, False, Digital__Response_Combo_ID, Digital__JID, My_Settings.MeMe.Display_Name, CInt(o.itype), o.ETA) Then
                        Got_Connection = 2
                    Else
                        Got_Connection = 1
                    End If

                    ' A refusal is not retried; Accept_Result becomes 1 for it and for every
                    ' rejection, and 2 only for a submitted accept.
                    Dim gc As Boolean = Got_Connection = 2
                    Dim rsp_Notes As String = ""
                    If o.itype = Response_Action.Accept Then
                        rsp_Notes = o.ETA
                        Accept_Result = 2
                    ElseIf o.itype = Response_Action.Reject Then
                        rsp_Notes = o.Rejection
                        Accept_Result = 1
                    End If
                    ' Call requests leave Accept_Result unchanged when submitted, because neither
                    ' itype branch above sets it.
                    If gc = False Then
                        Accept_Result = 1
                    End If
                    ' An exception from this status send also retries, and the retry submits to
                    ' Torsarix again.
                    WCF_Engine.Send_Data__Phaseout(WCF_Engine.xPacket.Digital__Status, 6520, WCF_Engine.Sections.Active_Jobs, 0,
                                        New String() {IIf(gc, o.itype.ToString, "-1"), rsp_Notes}, Nothing, {Digital__UID})

                    Exit Do
                Catch ex As Exception
                    Loggingx.Logger.Record(ex, "Process__Torsarix__Thread", FILE_TAG, True)
                    i += 1
                    If i = 4 Then Thread.Sleep(1000)
                    If i < 6 Then
                        Continue Do
                    Else
                        Exit Do
                    End If
                End Try


            Loop

            ' Five exception attempts are made (i runs 2 to 6, with a one-second sleep when it
            ' reaches 4); if all throw, the 0 left in Got_Connection makes Process__Finished show
            ' the Pulsar server message.
            _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), Got_Connection, o)

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Process__Torsarix__Threadb", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Delegate shape for calling Sybevia__Check_Job__Success_v2 through Invoke, since the method
    ''' touches form controls.
    ''' </summary>
    Private Delegate Sub Sybevia__Check_Job__Success_v2Delegate(PO As String, Cus_name As String, CB1 As String)
    ''' <summary>
    ''' Copies the job's PO, customer name and callback number into the owner's fields, hides the
    ''' digital panel and stops the timer; must run on the UI thread.
    ''' </summary>
    Private Sub Sybevia__Check_Job__Success_v2(PO As String, Cus_name As String, CB1 As String)
        _pDigital.Visible = False
        _Owner.txtPO.Text = PO
        _Owner.txtCusName.Text = Cus_name
        _Owner.txtCallBack.Text = CB1
        _timer.Stop()
    End Sub

    ''' <summary>
    ''' Shows the rejection message in dark red on the count label and stops the timer; must run on
    ''' the UI thread.
    ''' </summary>
    Private Sub Sybevia__Check_Job__Rejected(msg As String)
        _lblDigitalCount.Text = "Rejected: " & msg
        _lblDigitalCount.ForeColor = Color.DarkRed
        _timer.Stop()
    End Sub

    ''' <summary>
    ''' Sends a LanneRo accept or decline as one packet and maps its HTTP-style code to a
    ''' Process__Finished code. It does not retry, and an exception skips the form update, but the
    ''' status packet is still sent.
    ''' </summary>
    Private Sub Process__LanneRo__Thread(ByVal o As DSettings)
        Dim Got_Connection As Boolean
        Dim rWord As String

        If o.itype = Response_Action.Reject Then
            rWord = "decline"
        Else
            rWord = "accept"
        End If
        Dim k As String = o.Keys
        ' The two Cut calls split the key string on "***"; the pieces go into the packet in this
        ' order.
        Dim KeyYear As String = Cut(k, "***")
        Dim KeyMake As String = Cut(k, "***")
        Try
            ' sInt turns the reply into a code; the packet type is 100, and the action word and
            ' keys are joined with the "*X5" separators.
            Dim rCode As Integer = sInt(Outbound.Actions.send_Packet(100, rWord & "*X5" & KeyYear & "*X5" & KeyMake & "*X5"))

            ' 200 maps to 2 (success), 409 to 8 (taken by another provider) and any other code to
            ' 1.
            If rCode = 200 Then
                Got_Connection = True
                _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), 2, o)
            ElseIf rCode = 409 Then
                Got_Connection = True
                _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), 8, o)
            Else
                Got_Connection = False
                _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), 1, o)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Process__LanneRo__Thread", FILE_TAG, True)
        End Try

        ' Outside the Try, so an exception here is not caught in this method; the notes are the
        ' action word, not the ETA.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.xPacket.Digital__Status, 6520, WCF_Engine.Sections.Active_Jobs, 0,
                                New String() {IIf(Got_Connection, o.itype.ToString, "-1"), rWord}, Nothing, {Digital__UID})

    End Sub
    ''' <summary>
    ''' Sends one TowMagic accept or reject with no automatic retry; a call request sends nothing
    ''' and counts as a failure. The status packet is sent after every attempt, retries included.
    ''' </summary>
    Private Sub Process__TowMagic__Thread(ByVal o As DSettings)
        Dim Got_Connection As Boolean
        Dim rState_Notes As String = ""
        ' Accepts pass ETA_Value and the delay reason text; the extended-reason code is not sent
        ' on this path.
        If o.itype = Response_Action.Accept Then
            Got_Connection = TowMagic.Actions.send_Accept(Digital__JID, o.ETA_Value, 0, 0, 0, "", o.ETA_Extended_Reason)
            rState_Notes = o.ETA
        ElseIf o.itype = Response_Action.Reject Then
            Got_Connection = TowMagic.Actions.send_Reject(Digital__JID, o.Rejection, o.Rejection_Notes)
            rState_Notes = o.Rejection
        End If

        Try
            ' Under PADD a failure invokes nothing on the form; without PADD the user is asked
            ' whether to retry.
            If Got_Connection Then
                _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), 2, o)
            ElseIf PADD.Mgr.Activated Then
            Else
                ' Uses the Process__Finished delegate type only for its signature; the retry
                ' prompt runs on the UI thread.
                _Owner.Invoke(New Process__Finished_Del(AddressOf Process__TowMagic__Thread__Failed), 1, o)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Process__TowMagic__Thread", FILE_TAG, True)
        End Try
        ' Sent once per attempt, so a failed try followed by a retry sends two status packets.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.xPacket.Digital__Status, 6520, WCF_Engine.Sections.Active_Jobs, 0,
                            New String() {IIf(Got_Connection, o.itype.ToString, "-1"), rState_Notes}, Nothing, {Digital__UID})
    End Sub

    ''' <summary>
    ''' Yes starts a new worker with the same DSettings, keeping the panel disabled; No reports code
    ''' 1 so Process__Finished shows the connection message and enables the panel.
    ''' </summary>
    Private Sub Process__TowMagic__Thread__Failed(Response As Integer, o As DSettings)
        If MessageBox.Show("Your ETA submission did not make it to Beacon, try again?", "Failed", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim t As New Thread(AddressOf Process__TowMagic__Thread)
            t.Start(o)
        Else
            Process__Finished(1, o)
        End If
    End Sub

    ''' <summary>
    ''' Sends a Swoop accept or reject and passes the raw Swoop result to Process__Finished, so its
    ''' codes have to match the ones listed there. An outer loop retries after exceptions and an
    ''' inner loop retries failed accepts.
    ''' </summary>
    Private Sub Process__SybeviaSwoop__Thread(ByVal o As DSettings)
        Dim i As Integer = 1
        Do
            ' i is shared by both loops, so retries in the inner loop also use up the exception
            ' retries of the outer one.
            If Shutdown Then Exit Do
            Try
                Dim gotResponse As Integer = 0
                Dim gotResponse_Info As String = ""

                If o.itype = Response_Action.Accept Then

                    Dim Got_Connection As Boolean
                    Do
                        ' 2 means accepted and 100 means the job ID was not found; any other value
                        ' is treated as a failure to retry.
                        gotResponse = Swoop.send_Swoop_Accept(Digital__Dispatch_ID, Selected_Digital_Account, o.ETA, o.ETA_Extended, o.ETA_Extended_Reason)


                        Got_Connection = gotResponse = 2
                        If Got_Connection Then

                            Exit Do

                        ElseIf gotResponse = 100 Then
                            ' Job not found ends retrying; without PADD the user is told so first.
                            If PADD.Mgr.Activated Then
                                Exit Do
                            Else
                                MessageBox.Show("Job ID not found")
                                Exit Do
                            End If
                        Else
                            If PADD.Mgr.Activated Then
                                ' Under PADD this sleeps one second per failure; counting from i =
                                ' 1, the seventh failed call throws, and because the outer catch
                                ' then sees i = 8 it does not retry.
                                If i > 6 Then
                                    Throw New Exception("Repeated Fails Conecting Sybevia")
                                Else
                                    i += 1
                                    Thread.Sleep(1000)
                                End If

                            Else
                                ' Without PADD the user decides each retry; No or Cancel end it
                                ' with the failure kept.
                                If MessageBox.Show("Try again?" & vbCrLf & vbCrLf & "Failed to Accept: " & gotResponse_Info, "Accept Sybevia", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
                                    Continue Do
                                End If
                                Exit Do
                            End If

                        End If
                    Loop
                    Dim rState_Notes As String = ""
                    rState_Notes = o.ETA
                    If Not Got_Connection Then
                        Accept_Result = 1
                    Else
                        Accept_Result = 2
                    End If
                    If Shutdown Then Exit Do

                    WCF_Engine.Send_Data__Phaseout(WCF_Engine.xPacket.Digital__Status, 6520, WCF_Engine.Sections.Active_Jobs, 0,
                                        New String() {IIf(Got_Connection, o.itype.ToString, "-1"), rState_Notes}, Nothing, {Digital__UID})
                Else
                    ' Rejects are sent once, without the inner retry loop; Accept_Result becomes 1
                    ' whatever the result.
                    gotResponse = Swoop.send_Swoop_Reject(Digital__Dispatch_ID, Selected_Digital_Account, o.Rejection, o.Rejection_Notes)

                    Dim Got_Connection As Boolean = gotResponse = 2
                    Dim rState_Notes As String = ""
                    rState_Notes = o.Rejection
                    Accept_Result = 1
                    If Not Got_Connection Then
                        Accept_Result = 1
                    End If

                    WCF_Engine.Send_Data__Phaseout(WCF_Engine.xPacket.Digital__Status, 6520, WCF_Engine.Sections.Active_Jobs, 0,
                                        New String() {IIf(Got_Connection, o.itype.ToString, "-1"), rState_Notes}, Nothing, {Digital__UID})
                End If

                ' gotResponse goes to the form unchanged; 100 matches none of the handled codes,
                ' so it takes the common ending there.
                _Owner.Invoke(New Process__Finished_Del(AddressOf Process__Finished), gotResponse, o)

            Catch ex As Exception
                ' An Invoke before the form's handle exists throws this message, and the loop ends
                ' without logging it.
                If ex.Message = "Invoke or BeginInvoke cannot be called on a control until the window handle has been created." Then
                    'Likely form exited, end this loop
                    Exit Do
                Else
                    Loggingx.Logger.Record(ex, "Process Sybevia", FILE_TAG, o.itype & "," & Digital__JID, Shutdown)

                    i += 1
                    If i < 6 Then
                        Continue Do
                    End If

                End If
            End Try
            Exit Do
        Loop
    End Sub
    ''' <summary>
    ''' Lets the worker threads run Process__Finished and the TowMagic retry prompt on the UI thread
    ''' through Invoke.
    ''' </summary>
    Private Delegate Sub Process__Finished_Del(Response As Integer, o As DSettings)
    ''' <summary>
    ''' Runs on the UI thread and turns a worker's result code into panel state. Codes 0, 1 and 3
    ''' show a message and leave the buttons active for another attempt; 4 to 8 end the job with a
    ''' final label; 2 and any other value fall through to the common ending. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub Process__Finished(Response As Integer, o As DSettings)
        Try

            Dim msg As String = ""
            If o.itype = Response_Action.Accept Then msg = "Accept Job"
            If o.itype = Response_Action.Reject Then msg = "Reject Job"
            If o.itype = Response_Action.Call_Req Then msg = "Request Phone Call"


            ' Enabled again before any code is examined, so every result, success or failure,
            ' leaves the panel usable.
            _pDigital.Enabled = True

            ' 0 only comes from the Torsarix thread when every attempt threw.
            If Response = 0 Then
                MessageBox.Show("Could not connect to the Pulsar Server.", msg)
                Exit Sub
            ElseIf Response = 1 Then
                MessageBox.Show("Could not connect to the motorclub's server.", msg)
                Exit Sub
            ElseIf Response = 2 Then
                ' These two accounts stop the timer with a final label; the common ending below
                ' still runs and, for rejects and call requests, writes its own label over it.
                If Account = "Sybevia-Swoop" Then

                    Process__Stop("Submitted")
                ElseIf Account = "LanneRo" Then
                    Process__Stop("Accepted")
                End If
            ElseIf Response = 3 Then
                MessageBox.Show("The motorclub failed or declined your request.", msg)
                Exit Sub
            ElseIf Response = 4 Then
                ' Codes 4 to 8 hide all three buttons, stop the timer and leave a final label; 6
                ' and 7 behave the same.
                _buttAcceptDigital.Visible = False
                _buttRejectDigital.Visible = False
                _buttReqCallDigital.Visible = False
                _lblDigitalCount.Width = 248
                _timer.Stop()
                _lblDigitalCount.Text = "Job already accepted"


                MessageBox.Show("This job has already been accepted.", msg)
                Exit Sub
            ElseIf Response = 5 Then
                ' Code 5 shows its message before updating the panel; the others that show one do
                ' it after.
                MessageBox.Show("Torsarix has cancelled this job.")
                _buttAcceptDigital.Visible = False
                _buttRejectDigital.Visible = False
                _buttReqCallDigital.Visible = False
                _lblDigitalCount.Width = 248
                _timer.Stop()
                _lblDigitalCount.Text = "Job cancelled"

                Exit Sub
            ElseIf Response = 6 Then
                MessageBox.Show("Job already expired.")
                _buttAcceptDigital.Visible = False
                _buttRejectDigital.Visible = False
                _buttReqCallDigital.Visible = False
                _lblDigitalCount.Width = 248
                _timer.Stop()
                _lblDigitalCount.Text = "Job expired"

                Exit Sub
            ElseIf Response = 7 Then
                MessageBox.Show("Job already expired.")
                _buttAcceptDigital.Visible = False
                _buttRejectDigital.Visible = False
                _buttReqCallDigital.Visible = False
                _lblDigitalCount.Width = 248
                _timer.Stop()
                _lblDigitalCount.Text = "Job expired"

                Exit Sub
            ElseIf Response = 8 Then
                ' Code 8 comes from a LanneRo 409 and uses the owner's Show_Message instead of a
                ' MessageBox.
                _buttAcceptDigital.Visible = False
                _buttRejectDigital.Visible = False
                _buttReqCallDigital.Visible = False
                _lblDigitalCount.Width = 248
                _timer.Stop()
                _lblDigitalCount.Text = "Cancelled"
                _Owner.Show_Message("CANCELLED:  Job accepted by another provider", msg)
                Exit Sub
            End If

            ' The common ending hides the buttons for a successful or unrecognised result.
            _buttAcceptDigital.Visible = False
            _buttRejectDigital.Visible = False
            _buttReqCallDigital.Visible = False
            _lblDigitalCount.Width = 248

            ' Rejects and call requests end the job here; an accept goes to phase 2, so the
            ' still-running timer switches from the countdown to the waiting animation and the
            ' periodic status check.
            If o.itype = Response_Action.Reject Then
                _lblDigitalCount.Text = "Job Rejected"
                _timer.Stop()
            ElseIf o.itype = Response_Action.Call_Req Then
                _lblDigitalCount.Text = "Requested phone call"
                _timer.Stop()
            Else
                phase = 2
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ends the job on the panel with the given text: stops the timer and hides the buttons.
    ''' Friend, so other code can close the panel as well.
    ''' </summary>
    Friend Sub Process__Stop(msg As String)
        _timer.Stop()
        _lblDigitalCount.Text = msg
        _buttAcceptDigital.Visible = False
        _buttRejectDigital.Visible = False
        _buttReqCallDigital.Visible = False
        _lblDigitalCount.Width = 248
    End Sub

    ''' <summary>
    ''' Gets a rejection reason from a dialog, then starts the account's worker thread with an ETA
    ''' of 0; an empty reason or a cancelled dialog returns before the panel is disabled.
    ''' </summary>
    Private Sub buttRejectDigital_Click(sender As Object, e As EventArgs)
        Try

            Dim Reject_Response As String
            Dim rNotes As String

            ' Holding Shift on a Swoop job opens the Swoop reject form first; if it ends without
            ' isGood, the standard reject form is shown instead.
            If Selected_Digital_Account.is_Swoop AndAlso My.Computer.Keyboard.ShiftKeyDown Then
                Dim nf As New frm_Digital_Client__Reject_Swoop(Selected_Digital_Account, get_Account_Tracking_ID)
                nf.Account = Account
                nf.ShowDialog()
                If Not nf.isGood Then
                    nf.Dispose()
                    Dim nfReject As New frm_Digital_Client__Reject(Selected_Digital_Account, get_Account_Tracking_ID)
                    nfReject.Account = Account
                    If nfReject.ShowDialog <> Windows.Forms.DialogResult.OK Then
                        nfReject.Dispose()
                        Exit Sub
                    End If
                    Reject_Response = nfReject.Response
                    rNotes = nfReject.Response_Notes
                    nfReject.Dispose()
                Else
                    Reject_Response = nf.Response
                    rNotes = nf.Response_Notes
                    nf.Dispose()
                End If
            Else

                Dim nf As New frm_Digital_Client__Reject(Selected_Digital_Account, get_Account_Tracking_ID)
                nf.Account = Account
                If nf.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    nf.Dispose()
                    Exit Sub
                End If
                Reject_Response = nf.Response
                rNotes = nf.Response_Notes
                nf.Dispose()
            End If
            ' Leaving here keeps the panel enabled, since it is disabled only below.
            If String.IsNullOrEmpty(Reject_Response) Then Exit Sub


            _pDigital.Enabled = False
            Dim o As New DSettings
            ' Assigns 0 to the string ETA, so it holds "0" unless the Torsarix branch replaces it.
            o.ETA = 0
            o.itype = Response_Action.Reject
            o.Rejection = Reject_Response
            o.Rejection_Notes = rNotes
            o.User_Name = My_Settings.MeMe.Display_Name
            o.User_ID = My_Settings.MeMe.ID

            ' Checked in a different order from Start_Accept: LanneRo, TowMagic, Swoop, SELVATIA,
            ' then Torsarix. An account matching none starts no thread, and the panel stays
            ' disabled.
            If Account = "LanneRo" Then
                o.Keys = v5
                Dim t As New Thread(AddressOf Process__LanneRo__Thread)
                t.Start(o)
            ElseIf Selected_Digital_Account.is_TowMagic Then
                Dim t As New Thread(AddressOf Process__TowMagic__Thread)
                t.Start(o)
            ElseIf Selected_Digital_Account.is_Swoop Then
                Dim t As New Thread(AddressOf Process__SybeviaSwoop__Thread)
                t.Start(o)
            ElseIf RSO.Is_SELVATIA_bytitle(Account) Then
                Dim t As New Thread(AddressOf Process__ISC__Thread)
                t.Start(o)
            ElseIf Account = "Torsarix" Then
                ' Torsarix carries the rejection reason in the ETA argument of Submit_RET.
                o.ETA = Reject_Response
                Dim t As New Thread(AddressOf Process__Torsarix__Thread)
                t.Start(o)

            End If

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Reject Digital", FILE_TAG, Shutdown)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for the button, and from the timer when a SELVATIA countdown runs out.
    ''' </summary>
    Private Sub buttReqCallDigital_Click(sender As Object, e As EventArgs)
        ReqCallDigital__Go(False)
    End Sub
    ''' <summary>
    ''' Builds a call-request DSettings; when Pulsar is True the request is recorded under the user
    ''' name and ID "Pulsar" instead of the signed-in user.
    ''' </summary>
    Private Sub ReqCallDigital__Go(Pulsar As Boolean)
        Try


            Dim o As New DSettings
            o.ETA = 0
            o.itype = Response_Action.Call_Req
            o.Rejection = ""
            ' This flag changes only the identity fields; the thread chosen below is the same.
            If Pulsar Then
                o.User_Name = "Pulsar"
                o.User_ID = "Pulsar"
            Else
                o.User_Name = My_Settings.MeMe.Display_Name
                o.User_ID = My_Settings.MeMe.ID
            End If
            _pDigital.Enabled = False

            ' Only Torsarix and SELVATIA accounts start a call-request thread.
            If Account = "Torsarix" Then
                Dim t As New Thread(AddressOf Process__Torsarix__Thread)
                t.Start(o)
            ElseIf RSO.Is_SELVATIA_bytitle(Account) Then
                Dim t As New Thread(AddressOf Process__ISC__Thread)
                t.Start(o)
            End If
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Req Call Digital  GO", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends an Torsarix call request directly and synchronously. Returns 2 on success, 1 if
    ''' refused, and 0 if the call throws. The ByRef arguments are not changed.
    ''' </summary>
    Public Shared Function Request_Phone_Call__Pulsar(ByRef sDigital__Vendor_ID As String, ByRef sDigital__JID As String, ByRef sDigital__Response_ID As String, ByVal DUID As Guid) As Integer

        ' DSettings is used here only to supply the action and the ETA of 0, in the same form the
        ' threaded Torsarix path uses.
        Dim o As New DSettings
        o.ETA = 0
        o.itype = Response_Action.Call_Req
        o.Rejection = ""

        Dim Got_Auto__Upload__Digital_Accept As Boolean = DUID <> Guid.Empty

        Dim iResponse As Integer = 0
        Try
            Dim s As New WelroTra.com.digital.torsarix.outbound.IoboundClient("BasicHttpBinding_Iobound")
            If s.Submit_RET(sDigital__Vendor_ID, False, sDigital__Response_ID, sDigital__JID, My_Settings.MeMe.Display_Name, CInt(o.itype), o.ETA) Then
                iResponse = 2
            Else
                iResponse = 1
            End If

        Catch ex As Exception

        End Try
        Return iResponse
    End Function


    Public Shared Function Get_Transcript(PO As String, Digital_Account As String) As String
        Dim Transcript As String = ""
        Dim TC As String = Convert_PO(PO)

        Return Transcript
    End Function
    ''' <summary>
    ''' Builds a canonical key from a PO: each character is upper-cased, the list sorted, and each
    ''' entry written with a leading dot, ending with one more dot. Example: "cab" gives ".A.B.C.",
    ''' and an empty PO gives "".
    ''' </summary>
    Private Shared Function Convert_PO(po As String) As String

        Dim lst As New List(Of String)
        For Each c As Char In po
            lst.Add(c.ToString.ToUpper)
        Next

        If lst.Count = 0 Then Return ""
        Dim out As String = ""

        ' Sorting removes the original character order, so two POs with the same characters in any
        ' order give the same result.
        lst.Sort()
        For Each s As String In lst
            out &= "." & s
        Next

        ' The final dot means every character is enclosed by dots on both sides.
        out &= "."

        lst.Clear()
        lst = Nothing
        Return out
    End Function
    Public Shared Function Get_PO(Digital_JobID As String, Digital_Account As String) As String
        Return ""
    End Function

End Class

End Namespace
