''' <summary>
''' Shows one person's device status in a dialog, built entirely from a single '*'-separated string
''' handed to the constructor. The load handler reads that string field by field in a fixed order:
''' person id, five on/off flags, four tick counters, two version strings, GPS state, ID and last
''' ping, one skipped field, then an engine mode. Because the fields are positional, the order of
''' the Cut calls is the format, and adding or moving one shifts every later field.
''' </summary>
Public Class frm_Personnel__Device_Report

    Dim the_data As String
    Public Sub New(data As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        the_data = data
    End Sub
    Private Sub frm_Personnel__Device_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ss As String = the_data

        ' A lookup that returns Nothing leaves the window title and name box reading Unknown
        ' instead of failing.
        Dim p As WelroTra.PRIRELOR.Personnel.Personnel__Detail = WelroTra.PRIRELOR.Personnel.Mgr.Get_Per(sGuid(Cut(ss, "*")))
        If IsNothing(p) Then
            Me.Text = "Unknown"
            txtName.Text = "Unknown"
        Else
            Me.Text = p.Get_Name()
            txtName.Text = p.Get_Name()
        End If

        If sBool(Cut(ss, "*")) = True Then
            txtLocationService.Text = "Active"
            txtLocationService.ForeColor = Color.DarkGreen
        Else
            txtLocationService.Text = "Disabled"
            txtLocationService.ForeColor = Color.DarkRed
        End If

        If sBool(Cut(ss, "*")) = True Then
            txtPer_GPS.Text = "Active"
            txtPer_GPS.ForeColor = Color.DarkGreen
        Else
            txtPer_GPS.Text = "Disabled"
            txtPer_GPS.ForeColor = Color.DarkRed
        End If
        If sBool(Cut(ss, "*")) = True Then
            txtPer_SMS_Send.Text = "Active"
            txtPer_SMS_Send.ForeColor = Color.DarkGreen
        Else
            txtPer_SMS_Send.Text = "Disabled"
            txtPer_SMS_Send.ForeColor = Color.DarkRed
        End If
        If sBool(Cut(ss, "*")) = True Then
            txtPer_SMSB.Text = "Active"
            txtPer_SMSB.ForeColor = Color.DarkGreen
        Else
            txtPer_SMSB.Text = "Disabled"
            txtPer_SMSB.ForeColor = Color.DarkRed
        End If
        If sBool(Cut(ss, "*")) = True Then
            txtPer_Cam.Text = "Active"
            txtPer_Cam.ForeColor = Color.DarkGreen
        Else
            txtPer_Cam.Text = "Disabled"
            txtPer_Cam.ForeColor = Color.DarkRed
        End If

        Dim tot As Long = sLong(Cut(ss, "*"))
        Dim t1 As Long = sLong(Cut(ss, "*"))
        Dim t2 As Long = sLong(Cut(ss, "*"))
        Dim sum As Long = sLong(Cut(ss, "*"))

        txtAPI_Ver.Text = Cut(ss, "*")
        txtAppVersion.Text = Cut(ss, "*")

        ' Long divided by Long with / gives a Double, so the average keeps one decimal; for
        ' example, sum 1000 over tot 3 shows 333.3.
        txtAvg_Tick.Text = (sum / tot).ToString("####0.#")
        txtLastTick.Text = t1
        txtLast2_Tick.Text = t2
        txtTotal_Ticks.Text = tot

        txtGPSActive.Text = sBool(Cut(ss, "*")) & "/" & sBool(Cut(ss, "*"))
        txtGPSDeviceID.Text = Cut(ss, "*")
        txtGPSLastPing.Text = Cut(ss, "*")

        ' The field at this position is read and discarded so that the engine mode after it stays
        ' aligned.
        Cut(ss, "*")

        Dim i As Integer = sInt(Cut(ss, "*"))
        ' Mode 0 shows Poll, mode 2 shows Fire with the picture box visible, and any other value
        ' hides the picture box and blanks the text.
        If i = 0 Then
            Me.pbEngine.Visible = False
            Me.txtEngine.Text = "Poll"
        ElseIf i = 2 Then
            Me.pbEngine.Visible = True
            Me.txtEngine.Text = "Fire"
        Else
            Me.pbEngine.Visible = False
            Me.txtEngine.Text = ""
        End If
    End Sub
End Class
