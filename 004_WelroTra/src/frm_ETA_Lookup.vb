Imports System.Threading

''' <summary>
''' The board's "Get ETA" for an en-route job: the assigned tech's last GPS fix (as the digital
''' senders fetch it) and the driving time from there to the job (Bing route with traffic).
''' </summary>
Public Class frm_ETA_Lookup

    ''' <summary>
    ''' Both are set only by the constructor and are read in Load and on the lookup thread, so
    ''' neither may be Nothing.
    ''' </summary>
    Dim Selected_Call As IDSS.Calls.Call__Detail
    Dim Selected_Tech As IDSS.Personnel.Personnel__Detail

    Public Sub New(ByVal c As IDSS.Calls.Call__Detail, ByVal t As IDSS.Personnel.Personnel__Detail)
        InitializeComponent()
        Selected_Call = c
        Selected_Tech = t
    End Sub

    Private Sub frm_ETA_Lookup_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblTech.Text = Selected_Tech.Display_Name
        lblJob.Text = Selected_Call.Cus_Name & vbCrLf & Selected_Call.Address
        Lookup__Start()
    End Sub

    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        Lookup__Start()
    End Sub

    Private Sub buttClose_Click(sender As Object, e As EventArgs) Handles buttClose.Click
        Me.Close()
    End Sub

    Private Sub Lookup__Start()
        ' Refresh stays disabled until Lookup__Done, so only one lookup thread runs at a time.
        buttRefresh.Enabled = False
        lblResult.Text = "Looking up..."
        Dim T As New Thread(AddressOf Lookup)
        ' As a background thread, it does not keep the process running if the app exits during a
        ' lookup.
        T.IsBackground = True
        T.Start()
    End Sub

    ''' <summary>Runs off the UI thread; the answer comes back through Invoke.</summary>
    Private Sub Lookup()
        Dim s As String
        Try
            ' A device ID of 0 means the tech has no device. The job counts as having no position
            ' only when both its latitude and longitude are 0.
            If Selected_Tech.GPS__Device_ID = 0 Then
                s = "This tech has no GPS device."
            ElseIf Selected_Call.GPS_Lat = 0 And Selected_Call.GPS_Lon = 0 Then
                s = "The job has no GPS position."
            Else
                Dim oGPS = New com.gps.GPS_FetchIClient()
                ' A Nothing result is treated as the tech having no GPS fix.
                Dim vGPS As Byte() = oGPS.Collect_Points__v2("YOUR_GPS_API_KEY_V2", Selected_Tech.GPS__Device_ID)
                If IsNothing(vGPS) Then
                    s = "No GPS fix for this tech."
                Else
                    Dim p As New IDSS.GPS.Device__Detail
                    ' The bytes are read as UTF-8 text and decoded into a device record holding
                    ' the position and its GMT time stamp.
                    p.DeCompile__v2(System.Text.Encoding.UTF8.GetString(vGPS))
                    Dim r = IDSS.Mapping.Bing.get_Routes_v2(New IDSS.Mapping.PointD(p.Lat, p.Lon), New IDSS.Mapping.pointGPS(Selected_Call.GPS_Lat, Selected_Call.GPS_Lon), Selected_Tech)
                    ' The fix's age is counted in whole minutes from its GMT stamp to the current
                    ' UTC time.
                    Dim fix_Age As Long = DateDiff(DateInterval.Minute, p.GMT_Stamp, Now.ToUniversalTime)
                    If IsNothing(r) Then
                        s = "No route found." & vbCrLf & "GPS fix " & fix_Age & " mins old."
                    Else
                        ' The traffic duration is used when it is positive, otherwise the plain
                        ' duration. Seconds are rounded up to minutes, so 61 s shows as 2 mins and
                        ' 600 s as 10.
                        Dim secs As Decimal = IIf(r.travelDurationTraffic > 0, r.travelDurationTraffic, r.travelDuration)
                        s = "ETA: " & Math.Ceiling(secs / 60) & " mins" & vbCrLf &
                            r.travelDistance.ToString("0.0") & " miles, traffic " & r.trafficCongestion & vbCrLf &
                            "GPS fix " & fix_Age & " mins old."
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure is logged and turned into a message, so Lookup__Done still runs and
            ' Refresh is enabled again.
            IDSS.Loggingx.Logger.Record(ex, "ETA Lookup", "ETA Lookup", True)
            s = "ETA lookup failed."
        End Try
        ' If the form was closed during the lookup, the result is dropped, because Invoke on a
        ' disposed form throws.
        If Me.IsDisposed Then Exit Sub
        ' Invoke runs Lookup__Done on the UI thread, which is the only thread allowed to set the
        ' label and button.
        Me.Invoke(New mod_Local.PassStringDelegate(AddressOf Lookup__Done), s)
    End Sub

    Private Sub Lookup__Done(ByVal s As String)
        lblResult.Text = s
        buttRefresh.Enabled = True
    End Sub

End Class
