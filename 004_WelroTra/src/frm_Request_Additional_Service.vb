Imports WelroTra.PRIRELOR


Public Class frm_Request_Additional_Service
    Private Selected_Call As PRIRELOR.Calls.Call__Detail
    Private Selected_Cat As String = ""
    Private Service_Services() As String = New String() {"Flat", "Fuel", "Jump", "LockSmith", "LockOut", "Maintenance", "Tow"}
    Private Equipment_Services() As String = New String() {"Dollies", "SkatesSkis", "SnatchBlocks", "Ramps", "AdditionalTruck", "OtherSpecialEquipment"}
    Private Fees_Services() As String = New String() {"WaitTime", "Access", "AdminFees", "GateFee", "ParkingFees", "RecoveryFee", "RestrictedRoadway", "StorageFees", "Tolls", "AdditionalFuelToCustomer", "OtherFee"}
    Private Labor_Services() As String = New String() {"Labor", "Winching", "ExtraPerson", "GlassCleanUp", "PushPullOut", "SceneCleanUp", "SpeedyDryFluidCleanup"}

    Private tmrWaiting As New Timer
    Private dtStart As Date
    Private Clear_To_Shutdown As Boolean = False
    Public Sub New(ByRef SelectedJob As PRIRELOR.Calls.Call__Detail)

        ' This call is required by the designer.
        InitializeComponent()
        Selected_Call = New Calls.Call__Detail
        Selected_Call.DeCompile_5(SelectedJob.Compile_5)

    End Sub
    Private Sub Frm_Request_Additional_Service_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddHandler PRIRELOR.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
        dtStart = Now

        Selected_Cat = "Service"
        cmbCat.Text = "Service"
        Refresh_Services()
        ' Replaces the field's initial timer, and Tick is attached only to this one. It does not
        ' run until a submit, so closing before any submit takes the full-close path.
        tmrWaiting = New Timer
        AddHandler tmrWaiting.Tick, AddressOf tmrWaiting__Tick

    End Sub

    ''' <summary>
    ''' Closing without Clear_To_Shutdown while a request is waiting only hides the form, so a late reply still reaches
    ''' Connection__New_Data and shows the form again.
    ''' </summary>
    Private Sub frm_Request_Additional_Service_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Clear_To_Shutdown = True OrElse Not tmrWaiting.Enabled Then
            RemoveHandler PRIRELOR.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
            tmrWaiting.Stop()
            tmrWaiting.Dispose()
        Else
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    Private Delegate Sub Response__ObnolioDel(ByVal data As String, ByVal result As Integer)
    Private Sub Connection__New_Data(ByVal e As PRIRELOR.WCF_Engine.New_Data__Details)
        ' Only replies with header 5077 for this form's call UID are handled, so replies for other
        ' calls are ignored.
        If e.header = 5077 Then
            If Selected_Call.Call_UID = e.g(0) Then
                ' Invoke runs Response__Obnolio on the thread that owns the form, where its
                ' controls must be updated.
                Invoke(New Response__ObnolioDel(AddressOf Response__Obnolio), New Object() {e.s1, e.l1})
            End If
        End If
    End Sub


    ''' <summary>
    ''' Result 1 shows approval, 2 shows the decline and puts the reply text on the submit button,
    ''' and any other value is a failure that re-enables submit. Visible is set again because the
    ''' form may have been hidden while it waited.
    ''' </summary>
    Private Sub Response__Obnolio(ByVal data As String, ByVal result As Integer)
        Clear_To_Shutdown = True


        Visible = True


        tmrWaiting.Stop()

        Select Case result
            Case 1 'accepted
                lblStatus.Text = "Approved: " & data & vbCrLf & vbCrLf & get_Time()
                buttSubmit.Text = "Approved"
                buttSubmit.BackColor = Color.Green

            Case 2 'rejected
                lblStatus.Text = "Declined: " & data & vbCrLf & vbCrLf & get_Time()
                buttSubmit.Text = data
                buttSubmit.BackColor = Color.Orange

            Case Else '3 = fail
                Dim result_as_string As String = ""
                lblStatus.Text = "Failed: " & data & vbCrLf & vbCrLf & get_Time()
                buttSubmit.Enabled = True
        End Select
        buttCancel.Text = "Close"
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        BringToFront()

        Clear_To_Shutdown = True
        ' Sends the reply text on through Send_Data__Phaseout, tagged with this call's ID and UID.
        WCF_Engine.Send_Data__Phaseout(4020, 0, WCF_Engine.Sections.Active_Jobs, 0, New String() {"", "Obnolio", data}, New Long() {Selected_Call.Call_ID, 321}, New Guid() {Selected_Call.Call_UID})
    End Sub

#Region "Category Selected"
    Private Sub CmbCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCat.SelectedIndexChanged
        ' Only a change made while the combo has focus counts, so setting cmbCat.Text in Load does
        ' not refresh the list a second time.
        If cmbCat.Focused Then
            Selected_Cat = cmbCat.Text

            Refresh_Services()
        End If
    End Sub

    Private Sub Refresh_Services()
        cmbService.Items.Clear()
        ' A category not listed here leaves the service list empty, but it is still enabled.
        Select Case Selected_Cat
            Case "Service"
                cmbService.Items.AddRange(Service_Services)
            Case "Equipment"
                cmbService.Items.AddRange(Equipment_Services)
            Case "Fees"
                cmbService.Items.AddRange(Fees_Services)
            Case "Labor"
                cmbService.Items.AddRange(Labor_Services)
        End Select
        cmbService.Enabled = True
    End Sub
#End Region

    Private Sub CmbService_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbService.SelectedIndexChanged
        If Not String.IsNullOrEmpty(cmbService.Text) Then
            buttSubmit.Enabled = True
        Else
            buttSubmit.Enabled = False
        End If
    End Sub

    Private Sub ButtSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        ' Submit stays disabled while waiting, and only a failure re-enables it. dtStart restarts
        ' so the shown time counts from this submit.
        buttSubmit.Enabled = False
        lblStatus.Text = "Status:  Please Wait..."
        dtStart = Now

        ' A tick just under a second keeps the seconds count on screen updating about once per
        ' second.
        tmrWaiting.Interval = 950
        tmrWaiting.Start()
        ' Called directly, so the manager call blocks the UI thread until it returns.
        submit__Thread(txtReason.Text.Trim)

    End Sub

    Private Sub submit__Thread(ByVal msg As String)
        Dim isOk As Boolean = Digital.mgr.Submit_Additional_Service_Request__NoThread(Selected_Call.Call_ID, Selected_Call.Call_UID, Selected_Cat, cmbService.Text, Selected_Call.Account__Tracking_ID, msg)

        If isOk Then
            Invoke(New MethodInvoker(AddressOf submit__Success))
        Else
            Invoke(New MethodInvoker(AddressOf submit__Failed))
        End If
    End Sub

    ''' <summary>
    ''' On success the timer keeps running until a reply or the timeout ends the wait.
    ''' </summary>
    Private Sub submit__Success()
    End Sub

    Private Sub submit__Failed()
        ' Stopping the timer lets a later close take the full-close path.
        tmrWaiting.Stop()
        lblStatus.Text = "Status:  Request Rejected"
        buttSubmit.Enabled = True
    End Sub

    Private Sub tmrWaiting__Tick(sender As Object, e As EventArgs)
        lblStatus.Text = "Status:  Please Wait..." & vbCrLf & get_Time()

        ' DateDiff counts minute boundaries crossed, so this fires after the 31st boundary. It
        ' sets the flag so FormClosing unsubscribes and disposes.
        If DateDiff(DateInterval.Minute, dtStart, Now) > 30 Then
            Clear_To_Shutdown = True
            Me.Close()
        End If
    End Sub

    Private Function get_Time() As String
        ' For example, 125 seconds gives totMin = Truncate(2.083) = 2 and totSec = 125 - 120 = 5,
        ' so the text is "2 mins  5 sec". For 45 seconds it is " 45 sec".
        Dim totSec As Integer = DateDiff(DateInterval.Second, dtStart, Now)
        Dim totMin As Integer = Math.Truncate(totSec / 60)
        totSec = totSec - totMin * 60


        Return IIf(totMin > 0, totMin & " mins ", "") & " " & totSec & " sec"
    End Function

    Private Sub ButtCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        ' The flag forces a full close even while a request is still waiting.
        Clear_To_Shutdown = True
        Me.Close()
    End Sub
End Class
