''' <summary>
''' Lets a user pick a reason and submit a cancel, GOA or unsuccessful request for one call, then
''' waits for the outcome to arrive through the sync engine's New_Data event. The constructor fills
''' the reason combo. Choosing an entry resolves Selected_Reason and enables Submit, and Submit
''' locks the controls and dispatches on Request_Type to one run_ method. On acceptance that method
''' logs the event, broadcasts to the Active_Jobs section, sets the call's live party and starts a
''' one-second timer that animates the status label. Connection__New_Data marshals matching results
''' onto the form's thread, where the timer is stopped and the outcome shown.
''' </summary>
Public Class frm_Request_Swoop
    Private Target_Call As IDSS.Calls.Call__Detail
    Private Target_Account As IDSS.Digital.Account__Detail

    Private Reason_List As List(Of Reason_Item__Detail)
    Private Request_Type As Request_Types
    Private Selected_Reason As Reason_Item__Detail

    ''' <summary>
    ''' Drives a blinking trailing dot on lblStatus: tmrStatus holds the base text and tmrNext flips
    ''' on every tick.
    ''' </summary>
    Private tmr As New Timer
    Private tmrStatus As String = ""
    Private tmrNext As Boolean = False

    Public Enum Request_Types
        GOA = 0
        Cancel = 1
        Unsuccessful = 2
    End Enum

    ''' <summary>
    ''' Passed to every SendData call this form makes.
    ''' </summary>
    Private my_id As Long = IDSS.Misc.Get_Special_ID()

    ''' <summary>
    ''' Reasons are later matched by their text, so if two entries share the same Reason text, the
    ''' first one in the list wins.
    ''' </summary>
    Public Sub New(ByVal ReasonList As List(Of Reason_Item__Detail), ByRef tCall As IDSS.Calls.Call__Detail, ByVal tAccount As IDSS.Digital.Account__Detail, ByVal RequestType As Request_Types)
        ' This call is required by the designer.
        InitializeComponent()

        Target_Call = tCall
        Reason_List = ReasonList

        ' Combo items are only the reason strings, in the same order as Reason_List.
        For Each xReason As Reason_Item__Detail In Reason_List
            cmbReason.Items.Add(xReason.Reason)
        Next

        Request_Type = RequestType

    End Sub

    Private Sub frm_Request_Swoop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tmr.Interval = 1000
        AddHandler tmr.Tick, AddressOf tmr_Tick

        ' Subscribed on Load rather than in New. FormClosing removes this same delegate, so the
        ' subscription lasts only while the form is open.
        AddHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
    End Sub

    ''' <summary>
    ''' With a 1000 ms interval the label alternates each second between tmrStatus and tmrStatus
    ''' plus one dot, e.g. "waiting on response.." then "waiting on response...".
    ''' </summary>
    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs)
        tmrNext = Not tmrNext
        lblStatus.Text = tmrStatus & IIf(tmrNext, "", ".")
    End Sub

    Private Sub cmbReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbReason.SelectedIndexChanged
        ' Cleared first so that text with no matching reason disables Submit instead of keeping a
        ' stale choice.
        Selected_Reason = Nothing
        For Each xreason As Reason_Item__Detail In Reason_List
            If cmbReason.Text = xreason.Reason Then
                Selected_Reason = xreason
                Exit For
            End If
        Next

        If IsNothing(Selected_Reason) Then
            buttSubmit.Enabled = False
        Else
            buttSubmit.Enabled = True
        End If
    End Sub

    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        ' The controls stay locked unless the send fails to connect, which is the only path that
        ' re-enables them for a retry.
        buttSubmit.Enabled = False
        cmbReason.Enabled = False

        ' Request_Type is fixed by the constructor, and each enum value maps to exactly one run_
        ' method.
        Select Case Request_Type
            Case Request_Types.Cancel
                run_Cancel()
            Case Request_Types.GOA
                run_GOA()
            Case Request_Types.Unsuccessful
                run_UnSuccessfull()

        End Select

    End Sub

    Private Sub run_Cancel()

        ' send_Cancel returns only a Boolean, so any failure is shown as a connection failure and
        ' the form unlocks for a retry.
        Dim send_results As Boolean = IDSS.Digital.Swoop.send_Cancel(Selected_Reason.Reason, Selected_Reason.ID, Target_Call.Account__Tracking_ID, Target_Call.is_Swoop_Test)

        Select Case send_results
            Case True
                tmrStatus = "Cancel request sent, waiting on response.."
                ' Logging, the Active_Jobs broadcast and set_Live_ID happen only after an accepted
                ' send. The broadcast string differs per request type: "208" here, "206" for
                ' unsuccessful and "207" for GOA.
                Target_Call.update_Event_Log("", IDSS.Loggingx.Event_Log.Tech_Actions.Digital__Request, "Cancel request submitted to Swoop")
                IDSS.WCF_Engine.SendData(15040, IDSS.WCF_Engine.Sections.Active_Jobs, Target_Call.Loc_ID, my_id, {"208"}, {Target_Call.Loc_ID}, Nothing)
                Target_Call.set_Live_ID(IDSS.Extern.Party_ID.Swoop_Reassigned)
                lblStatus.Text = tmrStatus
                tmr.Start()

            Case Else
                lblStatus.Text = "Failed to connect to Swoop"
                buttSubmit.Enabled = True
                cmbReason.Enabled = True
        End Select

    End Sub

    Private Sub run_UnSuccessfull()

        ' send_Unsuccessful and send_GOA return Digital.Response_Types: Accepted (sent), Rejected,
        ' Already_Done (already in that state), or 0 on a connection failure. Rejected and
        ' already-in-state keep the controls locked.
        Dim send_results As Integer = IDSS.Digital.Swoop.send_Unsuccessful(Selected_Reason.Reason, Selected_Reason.ID, Target_Call.Account__Tracking_ID, Target_Call.is_Swoop_Test)

        Select Case send_results
            Case IDSS.Digital.Response_Types.Accepted

                tmrStatus = "Unsuccessful request sent, waiting on response.."
                Target_Call.update_Event_Log("", IDSS.Loggingx.Event_Log.Tech_Actions.Digital__Request, "Unsuccessful request submitted to Swoop")
                IDSS.WCF_Engine.SendData(15040, IDSS.WCF_Engine.Sections.Active_Jobs, Target_Call.Loc_ID, my_id, {"206"}, {Target_Call.Loc_ID}, Nothing)
                Target_Call.set_Live_ID(IDSS.Extern.Party_ID.Swoop_Reassigned)
                lblStatus.Text = tmrStatus
                tmr.Start()

            ' Rejected and Already_Done leave Submit and the combo disabled, so the user can only
            ' close the form.
            Case IDSS.Digital.Response_Types.Rejected
                lblStatus.Text = "Unsuccessful Rejected"

            Case IDSS.Digital.Response_Types.Already_Done
                lblStatus.Text = "Job was already in Unsuccessful state"
            Case Else
                lblStatus.Text = "Failed to connect to Swoop"
                buttSubmit.Enabled = True
                cmbReason.Enabled = True
        End Select
    End Sub

    Private Sub run_GOA()

        Dim send_results As Integer = IDSS.Digital.Swoop.send_GOA(Selected_Reason.Reason, Selected_Reason.ID, Target_Call.Account__Tracking_ID, Target_Call.is_Swoop_Test)

        Select Case send_results
            Case IDSS.Digital.Response_Types.Accepted 'Success
                Target_Call.update_Event_Log("", IDSS.Loggingx.Event_Log.Tech_Actions.Digital__Request, "GOA request submitted to Swoop")
                IDSS.WCF_Engine.SendData(15040, IDSS.WCF_Engine.Sections.Active_Jobs, Target_Call.Loc_ID, my_id, {"207"}, {Target_Call.Loc_ID}, Nothing)
                Target_Call.set_Live_ID(IDSS.Extern.Party_ID.Swoop_Reassigned)
                tmrStatus = "GOA request sent, waiting on response.."
                lblStatus.Text = tmrStatus
                tmr.Start()
                Return
            Case IDSS.Digital.Response_Types.Rejected
                lblStatus.Text = "GOA Request Rejected"
                Return
            Case IDSS.Digital.Response_Types.Already_Done
                lblStatus.Text = "Job was already in goa state"
                Return
            ' Only a result of 0 re-enables the controls here. Any other value outside the listed
            ' cases matches nothing and leaves the status text and locked controls as they were.
            Case 0
                lblStatus.Text = "Failed to connect to Swoop"
                buttSubmit.Enabled = True
                cmbReason.Enabled = True

        End Select

    End Sub

    Private Sub frm_Request_Swoop_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stopping and disposing the timer and removing the handler here means later New_Data
        ' events no longer reach this form once it closes.
        tmr.Stop()
        tmr.Dispose()

        RemoveHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
    End Sub

    ''' <summary>
    ''' A result is acted on only when the first g entry equals this call's Call_UID and either
    ''' header 5009 carries s1 "GOA", "Unsuccessful" or "Reassigned", or header 2020 carries s1
    ''' "Cancelled". Everything else is ignored. Each match is marshalled with Invoke so the label
    ''' is updated on the form's thread.
    ''' </summary>
    Private Sub Connection__New_Data(e As IDSS.WCF_Engine.New_Data__Details)

        If e.header = 5009 Then
            If e.g(0) = Target_Call.Call_UID Then

                If e.s1 = "GOA" Then
                    Invoke(New MethodInvoker(AddressOf Result_Success__GOA))
                ElseIf e.s1 = "Unsuccessful" Then
                    Invoke(New MethodInvoker(AddressOf Result_Success__Unsuccessful))
                ElseIf e.s1 = "Reassigned" Then
                    ' Reassigned is shown for any request type, not only for the one this form
                    ' sent.
                    Invoke(New MethodInvoker(AddressOf Result_Success__Reassigned))
                End If
            End If
        ElseIf e.header = 2020 Then
            If e.g(0) = Target_Call.Call_UID Then
                If e.s1 = "Cancelled" Then
                    Invoke(New MethodInvoker(AddressOf Result_Success__Cancel))

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each result handler stops the blink so the final text stays in place. The controls remain
    ''' disabled.
    ''' </summary>
    Private Sub Result_Success__GOA()
        tmr.Stop()
        lblStatus.Text = "Job GOAed"

    End Sub
    Private Sub Result_Success__Cancel()
        tmr.Stop()
        lblStatus.Text = "Job Cancelled"

    End Sub
    Private Sub Result_Success__Unsuccessful()
        tmr.Stop()
        lblStatus.Text = "This job is now Unsuccessful"
    End Sub

    Private Sub Result_Success__Reassigned()
        tmr.Stop()
        lblStatus.Text = "This job has been Reassigned"
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which also stops the timer and removes the New_Data handler.
    ''' </summary>
    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        tmr.Stop()
        Close()
    End Sub

    ''' <summary>
    ''' Reason serves as both the combo text and the lookup key. ID is passed alongside it to the
    ''' send methods.
    ''' </summary>
    Public Class Reason_Item__Detail
        Public Reason As String
        Public ID As String
    End Class

End Class
