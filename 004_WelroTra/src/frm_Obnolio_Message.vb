' Shows one call's location and customer details, takes a typed reason, and submits it on a worker
' thread while a timer counts the wait on the submit button. Replies arrive through
' WCF_Engine.Syncer.New_Data, which is subscribed on Load. A header-5078 message for this call's
' UID is marshalled to the UI thread, shown in the reason box and passed on through
' Send_Data__Phaseout. While the wait timer runs, closing only hides the form unless
' Clear_To_Shutdown is set.
Imports WelroTra.PRIRELOR
Public Class frm_Obnolio_Message

    Private dtStart As DateTime
    Private tmrWaiting As Timer
    Private submitReason As String

    Private Selected_Call As Calls.Call__Detail


    Public Sub New(ByRef SelectedJob As Calls.Call__Detail)

        InitializeComponent()

        'Load Called
        Me.Selected_Call = New Calls.Call__Detail
        ' Fills a fresh Call__Detail from the result of SelectedJob.Compile_5, so the form does
        ' not keep the caller's object reference.
        Me.Selected_Call.DeCompile_5(SelectedJob.Compile_5)
    End Sub

    Private Sub frm_Obnolio_Message_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
        dtStart = Now
        buttSubmit.Enabled = True


        ' If no location matches Loc_ID, none of the labels are filled, including the customer,
        ' address and task fields.
        Dim lkLOC As Location.Location__Detail = WelroTra.PRIRELOR.Location.Locations.Get_Location(Me.Selected_Call.Loc_ID)
        If Not IsNothing(lkLOC) Then
            'Display LOC Data
            lblLocTitle.Text = lkLOC.Loc_Name__Full & ": " & Me.Selected_Call.LocCity

            lblLocTitle.ForeColor = lkLOC.Color_Fore
            lblLocTitle.BackColor = lkLOC.Color_Back

            lblCustomer.Text = Selected_Call.Cus_Name
            lblAddress.Text = Selected_Call.Address
            txtExtraNotes.Text = Selected_Call.Extra_Notes
            lblTask.Text = Selected_Call.Task
        End If

        'Add Timer
        tmrWaiting = New Timer
        AddHandler tmrWaiting.Tick, AddressOf tmrWaiting__Tick

    End Sub

    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        ' Disabling the button and the text box stops a second submit while the worker thread is
        ' still running.
        buttSubmit.Enabled = False
        txtReason.Enabled = False
        ' The text is captured on the UI thread because submit__Thread reads this field, not the
        ' control.
        Me.submitReason = txtReason.Text.Trim
        buttSubmit.Text = "Please Wait..."
        ' dtStart is reset here, so the elapsed time and the 30-minute limit count from the
        ' submit, not from when the form opened.
        Me.dtStart = Now
        Me.tmrWaiting.Interval = 950 '.95 sec
        Me.tmrWaiting.Start()

        Dim Calls As New Threading.Thread(AddressOf submit__Thread)
        Calls.Start()
    End Sub
    Private Sub submit__Thread()
        ' Runs on the worker thread, so the form's controls are only changed later through Invoke.
        Dim ok As Boolean = Digital.mgr.Submit_Message_General_Request(Selected_Call.Call_ID, Selected_Call.Call_UID, Selected_Call.Account__Tracking_ID, Me.submitReason)
        Try
            If ok Then
                'Success
                Me.Invoke(New MethodInvoker(AddressOf submit__Success))
            Else
                'Failed
                Me.Invoke(New MethodInvoker(AddressOf submit__Failed))
            End If
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
    End Sub
    ''' <summary>
    ''' After a success the button stays disabled and the timer keeps counting until a reply arrives
    ''' or the 30-minute limit closes the form.
    ''' </summary>
    Private Sub submit__Success()


    End Sub
    Private Sub submit__Failed()
        ' Stopping the timer also lets FormClosing really close the form, because
        ' tmrWaiting.Enabled becomes False.
        tmrWaiting.Stop()

        buttSubmit.Text = "Request Failed"
        buttSubmit.Enabled = True
        txtReason.Enabled = True
    End Sub
    Private Sub tmrWaiting__Tick(sender As Object, e As EventArgs)
        buttSubmit.Text = "Please Wait..." & vbNewLine & get_Time()
        ' Once DateDiff reports more than 30 minutes since dtStart, the wait is abandoned and the
        ' form really closes.
        If CInt(DateDiff(DateInterval.Minute, Me.dtStart, Now)) > 30 Then
            Me.Clear_To_Shutdown = True
            Me.Close()
        End If
    End Sub
    Private Function get_Time() As String
        Dim diff As Integer = DateDiff(DateInterval.Second, Me.dtStart, Now)
        Dim mins As Integer = diff \ 60
        ' For example, 135 seconds gives mins = 2 and diff = 15, which produces "2 mins  15 sec".
        ' For 45 seconds it produces " 45 sec" with a leading space.
        diff -= mins * 60
        Return IIf(mins > 0, mins & " mins ", "") & " " & diff & " sec"
    End Function

    Private Sub ButtCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.Clear_To_Shutdown = True
        Me.Close()
    End Sub

    Private Sub Connection__New_Data(ByVal e As WCF_Engine.New_Data__Details)
        'Message
        If e.header = 5078 Then
            ' Only messages whose first e.g element matches this call's UID are handled.
            If Me.Selected_Call.Call_UID = e.g(0) Then
                'Send to me
                Me.Invoke(New Response__ObnolioDel(AddressOf Response__Obnolio), New Object() {e.s1})

            End If

        End If

    End Sub
    Private Sub Response__Obnolio(ByVal data As String)
        ' The flag is set so the next close really ends the form. Visible = True shows the form
        ' again if it was hidden while waiting.
        Me.Clear_To_Shutdown = True
        Me.Visible = True
        Me.tmrWaiting.Stop()

        txtReason.Text = data
        buttSubmit.BackColor = Color.Green

        txtReason.Enabled = True
        buttSubmit.Enabled = True

        buttCancel.Text = "Close"

        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.BringToFront()

        Me.Clear_To_Shutdown = True

        ' The reply text, the call ID and the call UID are passed on under the Active_Jobs
        ' section.
        WCF_Engine.Send_Data__Phaseout(4020, 0, WCF_Engine.Sections.Active_Jobs, 0, New String() {"", "Obnolio", data}, New Long() {Selected_Call.Call_ID, 323}, New Guid() {Selected_Call.Call_UID})

    End Sub

    ''' <summary>
    ''' Without Clear_To_Shutdown, closing while a request waits only hides the form, so it stays subscribed to New_Data
    ''' and can still show the insurer's reply. The handler is removed only on a real shutdown.
    ''' </summary>
    Private Sub frm_Obnolio_Message_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form also closes for real when the timer is not running, for example before any
        ' submit or after a failure.
        If Me.Clear_To_Shutdown OrElse Not Me.tmrWaiting.Enabled Then
            RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
            Me.tmrWaiting.Stop()
            Me.tmrWaiting.Dispose()
        Else
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    Private Sub txtReason_TextChanged(sender As Object, e As EventArgs) Handles txtReason.TextChanged
        lblLen.Text = txtReason.Text.Trim.Length & " / 100"
    End Sub

    Private Sub buttOpenCall_Click(sender As Object, e As EventArgs) Handles buttOpenCall.Click

        ' The call is fetched again by UID from Calls.Mgr, not taken from the form's own copy.
        Dim uCall As WelroTra.PRIRELOR.Calls.Call__Detail = WelroTra.PRIRELOR.Calls.Mgr.Get__Call(Me.Selected_Call.Call_UID)
        Dim jScreen As New frm_CallScreen_New(uCall, frm_CallScreen_New.CallTypes.Pending, Nothing)
        jScreen.Visible = True

    End Sub

    ''' <summary>
    ''' Set before every Close made by the code itself, so FormClosing does not cancel that close.
    ''' </summary>
    Private Clear_To_Shutdown As Boolean = False
    Private Delegate Sub Response__ObnolioDel(ByVal data As String)
End Class
