' Runs a modal-style request for a gone-on-arrival payout on one dispatch: the user picks a
' reason, the request is sent, and the form waits for a reply that arrives through the shared
' Syncer.New_Data event. A reason maps to a code in cmbGOA_Reason_SelectedIndexChanged, and that
' code gates buttSubmit. Submitting either calls Digital.mgr directly or, when isTowMagic is set,
' sends on a worker thread first. Both routes then start tmrWaiting, which shows elapsed time from
' dtStart until a matching reply or a 30-minute limit. Clear_To_Shutdown, shared by the reply
' handlers, the timer and Cancel, decides whether closing really ends the form.
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.WCF_Engine
Imports System.Threading
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Digital

Public Class frm_Request_GOA
    ''' <summary>
    ''' Code sent with the request; empty means no usable reason is chosen yet, and Submit refuses
    ''' to proceed.
    ''' </summary>
    Dim Selected_Code As String = ""
    Dim Selected_Call As Call__Detail
    Dim tmrWaiting As System.Windows.Forms.Timer
    ''' <summary>
    ''' Reference point for get_Time and the 30-minute limit, reset each time waiting starts.
    ''' </summary>
    Dim dtStart As Date
    Dim Selected_Reason As String = ""
    ''' <summary>
    ''' Becomes True only after a reply, a timeout or Cancel, which lets FormClosing detach the
    ''' event handler instead of just hiding.
    ''' </summary>
    Dim Clear_To_Shutdown As Boolean = False
    Dim isTowMagic As Boolean
    Public Sub New(ByRef SelectedJob As Call__Detail, isTow_Magic As Boolean)
        InitializeComponent()
        Selected_Call = New Call__Detail
        ' Fills a new Call__Detail from SelectedJob's Compile_5 output rather than keeping the
        ' caller's reference.
        Selected_Call.DeCompile_5(SelectedJob.Compile_5)
        isTowMagic = isTow_Magic
    End Sub
    Private Sub frm_Request_GOA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Subscribed on load and removed only in FormClosing, so every path that truly closes the
        ' form must go through there.
        AddHandler Syncer.New_Data, AddressOf Connection__New_Data

        dtStart = Now
        ' Replaces the designer's list. The item texts go to Torsarix.get_GOA_Code, so their exact
        ' wording decides whether a code is found.
        cmbGOA_Reason.Items.Clear()

        cmbGOA_Reason.Items.Add("Customer Not at disablement location")
        cmbGOA_Reason.Items.Add("Customer cancelled")
        cmbGOA_Reason.Items.Add("Customer refuses To pay over-cost")
        cmbGOA_Reason.Items.Add("Customer refuses To sign damage waiver")
        cmbGOA_Reason.Items.Add("Cannot contact customer")
        cmbGOA_Reason.Items.Add("Another provider already On scene")
        cmbGOA_Reason.Items.Add("Service performed by owner/good Samaritan")

        ' RCName is compared upper-cased, so matching ignores case; at most one carrier-specific
        ' cancel reason is added, the first match winning.
        If Selected_Call.RCName.ToUpper.Contains("OBNOLIO") Then
            cmbGOA_Reason.Items.Add("Cancelled by Obnolio")
        ElseIf Selected_Call.RCName.ToUpper.Contains("TORSARIX") Then
            cmbGOA_Reason.Items.Add("Cancelled by ARS")
        ElseIf Selected_Call.RCName.ToUpper.Contains("ROAD AMERICA") Then
            cmbGOA_Reason.Items.Add("Cancelled by Road America")
        End If

        ' The isTowMagic path has no "Other" entry, so it never prompts for free text.
        If isTowMagic = False Then
            cmbGOA_Reason.Items.Add("Other")
        End If
    End Sub
    ''' <summary>
    ''' Once a request is sent, until a reply, a timeout or Cancel sets Clear_To_Shutdown, closing only
    ''' hides the form. The New_Data handler then stays attached so a late reply can still be shown.
    ''' </summary>
    Private Sub frm_Request_GOA_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes for real when shutdown is cleared, or when nothing was ever sent: no timer exists
        ' and no send is in flight. Any other close while waiting is turned into a hide.
        If Clear_To_Shutdown = True OrElse (tmrWaiting Is Nothing AndAlso lblStatus.Text <> "Status:  Sending...") Then
            RemoveHandler Syncer.New_Data, AddressOf Connection__New_Data
            If tmrWaiting IsNot Nothing Then tmrWaiting.Dispose()
        Else
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Raised off the UI thread, so replies are marshalled with Invoke. The Torsarix reply is
    ''' matched on the account tracking ID's dispatch id, the others on Call_UID.
    ''' </summary>
    Private Sub Connection__New_Data(e As New_Data__Details)
        If e.header = 5006 Then 'Torsarix
            Dim response As String = e.s1
            ' The reply's first star-separated field is the account id; it is compared with the
            ' first field of this call's Account__Tracking_ID, because header 5006 replies carry
            ' no call UID.
            Dim Acct_ID As String = Peek(response, "*")

            If Peek(Selected_Call.Account__Tracking_ID, "*") = Acct_ID Then
                Me.Invoke(New PassStringDelegate(AddressOf GOA_Response__Torsarix), response)
            End If
        ElseIf e.header = 5007 Then 'Obnolio
            If Selected_Call.Call_UID = e.g(0) Then
                Me.Invoke(New PassStringDelegate(AddressOf GOA_Response__Obnolio), e.s1)
            End If
        ElseIf e.header = 5008 Then 'TowMagic
            If Selected_Call.Call_UID = e.g(0) Then
                Me.Invoke(New PassStringDelegate(AddressOf GOA_Response__TM), e.s1)
            End If
        End If
    End Sub
    Private Sub GOA_Response__TM(data As String)
        Clear_To_Shutdown = True

        ' The form may have been hidden by a close attempt while waiting; the reply brings it
        ' back.
        Me.Visible = True
        tmrWaiting.Stop()
        Select Case data
            ' Only the exact text "Approved" counts as approval; any other reply text is shown
            ' verbatim as the decline and also becomes the button caption.
            Case Is = "Approved"
                lblStatus.Text = "The GOA Request for this dispatch has been approved." & vbNewLine & vbNewLine & get_Time()
                buttSubmit.Text = "Approved"
                buttSubmit.BackColor = Color.Green
            Case Else 'Declined
                lblStatus.Text = data & vbNewLine & vbNewLine & get_Time()
                buttSubmit.Text = data
                buttSubmit.BackColor = Color.Orange
        End Select
        buttCancel.Text = "Close"
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        BringToFront()
        Clear_To_Shutdown = True

        ' Reports the outcome text keyed by this call's Call_ID and Call_UID.
        Send_Data__Phaseout(4020, 0, Sections.Active_Jobs, 0, {"", "TowMagic", data}, {Selected_Call.Call_ID, 311}, {Selected_Call.Call_UID})


    End Sub
    Private Sub GOA_Response__Obnolio(data As String)
        Clear_To_Shutdown = True

        Me.Visible = True
        tmrWaiting.Stop()
        Select Case data
            Case Is = "Approved"
                lblStatus.Text = "The GOA Request for this dispatch has been approved." & vbNewLine & vbNewLine & get_Time()
                buttSubmit.Text = "Approved"
                buttSubmit.BackColor = Color.Green
            Case Else 'Declined
                lblStatus.Text = data & vbNewLine & vbNewLine & get_Time()
                buttSubmit.Text = data
                buttSubmit.BackColor = Color.Orange
        End Select
        buttCancel.Text = "Close"
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        BringToFront()
        Clear_To_Shutdown = True

        Send_Data__Phaseout(4020, 0, Sections.Active_Jobs, 0, {"", "Obnolio", data}, {Selected_Call.Call_ID, 311}, {Selected_Call.Call_UID})

    End Sub
    Private Sub GOA_Response__Torsarix(data As String)
        ' The reply is read as star-separated fields in order: account number, status code, PO.
        Dim Account_Number As String = Cut(data, "*")
        Dim Status As String = Cut(data, "*")
        Dim PO As String = Cut(data, "*")

        Me.Visible = True
        tmrWaiting.Stop()
        ' Status "0" is approval, "1" means the customer still needs service, and "2" means not
        ' eligible.
        Select Case Status
            Case Is = "0"
                lblStatus.Text = "The GOA Request for this dispatch has been approved. You may submit for payment on the Payment Services web site after 24 hours." & vbNewLine & vbNewLine & get_Time()
                buttSubmit.Text = "Approved"
                buttSubmit.BackColor = Color.Green
            Case Is = "2"
                lblStatus.Text = "This dispatch is not eligible for a GOA. If you feel this is in error, you may contest a GOA on the Payment Services web site after 24 hours." & vbNewLine & vbNewLine & get_Time()
                buttSubmit.Text = "Declined: not eligible"
                buttSubmit.BackColor = Color.Orange
            Case Is = "1"
                lblStatus.Text = "The customer has responded that service is still needed. If you feel this is in error, you may contest a GOA on the Payment Services web site after 24 hours." & vbNewLine & vbNewLine & get_Time()
                buttSubmit.Text = "Declined: Customer still needs Service"
                buttSubmit.BackColor = Color.Orange
        End Select
        buttCancel.Text = "Close"
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.BringToFront()
        Clear_To_Shutdown = True

        ' Sends the button caption just set, so the recorded outcome matches what the user sees.
        Send_Data__Phaseout(4020, 0, Sections.Active_Jobs, 0, {"", "Torsarix", buttSubmit.Text}, {Selected_Call.Call_ID, 311}, {Selected_Call.Call_UID})


    End Sub
    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        If String.IsNullOrEmpty(Selected_Code) Then
            lblStatus.Text = "Reason Required"
            ' Opening the list points the user straight at the missing choice.
            cmbGOA_Reason.DroppedDown = True
            Exit Sub
        End If

        If isTowMagic = True Then
            buttSubmit.Enabled = False
            lblStatus.Text = "Status:  Sending..."
            ' The isTowMagic send runs on a worker thread so the UI stays responsive; its result
            ' comes back through send_GOA__Finished or send_GOA__Failed.
            Dim T As New Thread(AddressOf send_GOA)
            T.Start()
        Else
            ' This call runs on the UI thread; the timer starts only after it returns.
            Digital.mgr.Submit_GOA(Selected_Call.Call_ID, Selected_Call.Call_UID, Selected_Code, Selected_Call.RCPO, cbTowRequired.Checked, cbCustomerContacted.Checked, Selected_Call.Account__Tracking_ID, Selected_Reason)

            buttSubmit.Enabled = False
            lblStatus.Text = "Status:  Please Wait..."
            dtStart = Now
            tmrWaiting = New System.Windows.Forms.Timer
            AddHandler tmrWaiting.Tick, AddressOf tmrWaiting__Tick
            tmrWaiting.Interval = 950
            tmrWaiting.Start()
        End If
    End Sub
    Private Sub send_GOA()
        ' The first star-separated field of Account__Tracking_ID is converted with sInt and sent
        ' as the vehicle identifier.
        Dim VIN_Last5 As Integer = sInt(Peek(Selected_Call.Account__Tracking_ID, "*"))
        Dim Lat As Decimal = 0
        Dim Lon As Decimal = 0

        ' Latitude and longitude stay 0 when the assigned technician or their GPS details cannot
        ' be found.
        Dim Per As Personnel__Detail = PRIRELOR.Personnel.Mgr.Get_Per(Selected_Call.Tech_Direct)
        If Not IsNothing(Per) Then
            If Not IsNothing(Per.GPS_Details) Then
                Lat = Per.GPS_Details.Lat
                Lon = Per.GPS_Details.Lon
            End If
        End If

        Dim ok As Boolean = TowMagic.Actions.send_GOA("", cbCustomerContacted.Checked, VIN_Last5, Selected_Code, Lat, Lon)
        ' Invoke throws these exceptions if the form was closed or disposed while the send was
        ' running; the result is then dropped silently.
        Try
            If ok = True Then
                Me.Invoke(New MethodInvoker(AddressOf send_GOA__Finished))
            Else
                Me.Invoke(New MethodInvoker(AddressOf send_GOA__Failed))
            End If
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
    End Sub
    Private Sub send_GOA__Failed()
        lblStatus.Text = "Status:  Failed to Connect"
        ' Re-enabling Submit lets the user retry the send after a failure.
        buttSubmit.Enabled = True
    End Sub
    ''' <summary>
    ''' Starts the same waiting state as the direct-submit path, but only after the worker reports
    ''' success.
    ''' </summary>
    Private Sub send_GOA__Finished()
        buttSubmit.Enabled = False
        lblStatus.Text = "Status:  Please Wait..."
        dtStart = Now
        tmrWaiting = New System.Windows.Forms.Timer
        AddHandler tmrWaiting.Tick, AddressOf tmrWaiting__Tick
        tmrWaiting.Interval = 950
        tmrWaiting.Start()
    End Sub
    Private Sub tmrWaiting__Tick(sender As Object, e As EventArgs)
        lblStatus.Text = "Status:  Please Wait..." & vbNewLine & get_Time()

        ' With a 950 ms interval, the elapsed check runs about once a second.
        Dim Miutes As Integer = DateDiff(DateInterval.Minute, dtStart, Now)

        If Miutes > 30 Then
            ' Setting the flag first makes Close detach the handler and dispose the timer rather
            ' than just hide the form.
            Clear_To_Shutdown = True
            Me.Close()
        End If
    End Sub
    Private Function get_Time() As String
        Dim Seconds As Integer = DateDiff(DateInterval.Second, dtStart, Now)

        ' Integer division splits the total, so 125 seconds gives 2 minutes and 5 seconds, shown
        ' as "2 mins  5 sec"; 45 seconds gives " 45 sec".
        Dim Minutes As Integer = Seconds \ 60

        Seconds -= Minutes * 60

        Return IIf(Minutes > 0, Minutes & " mins ", "") & " " & Seconds & " sec"
    End Function
    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click

        Clear_To_Shutdown = True
        Me.Close()
    End Sub

    Private Sub cmbGOA_Reason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGOA_Reason.SelectedIndexChanged

        ' "Other" and two carrier cancel reasons send code "00" with a reason text. Every other
        ' entry, including "Cancelled by ARS", is looked up by its exact text.
        If cmbGOA_Reason.Text = "Other" Then
            ' The typed text is trimmed; an empty or cancelled prompt still sends code "00" with
            ' an empty reason.
            Selected_Reason = InputBox("Enter Reason").Trim
            Selected_Code = "00"
        ElseIf cmbGOA_Reason.Text = "Cancelled by Obnolio" Then
            Selected_Code = "00"
            Selected_Reason = cmbGOA_Reason.Text
        ElseIf cmbGOA_Reason.Text = "Cancelled by Road America" Then
            Selected_Code = "00"
            Selected_Reason = cmbGOA_Reason.Text
        Else
            Selected_Code = Torsarix.get_GOA_Code(cmbGOA_Reason.Text)
            Selected_Reason = cmbGOA_Reason.Text
        End If


        ' A failed lookup disables Submit, so an unmapped reason can never be sent.
        If String.IsNullOrEmpty(Selected_Code) Then
            buttSubmit.Enabled = False
        Else
            buttSubmit.Enabled = True
        End If

    End Sub
End Class
