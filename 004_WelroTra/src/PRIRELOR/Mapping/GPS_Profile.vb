' Holds per-technician map state and spreads out technicians whose icons overlap. GPS_Profile
' keeps the latest pings, the map controls drawn for one technician and ping statistics, and
' Get_Age turns the latest ping time into a short age label. Overlap_Selector receives the
' overlapping profiles in Setup, which also starts a five-second timer. Start then hides each
' original icon and draws a copy on a ring around one profile's position. When the timer fires,
' the copies are removed, the originals are shown again and Finished is raised with the same
' profiles. Setup must run before Start, because Start reads the list and the zoom level.
Imports System.Windows.Controls

Namespace PRIRELOR.Mapping
Public Class GPS_Profile
    Public per_detail As Personnel.Personnel__Detail

    Public Current_Ping As New GPS.Device__Detail
    Public Current_Position As New GPS.Device__Detail
    Public Current_Icon As Integer
    Public Move_Adj__lat As New Decimal
    Public Move_Adj__lon As New Decimal
    Public Last_Ping As New GPS.Device__Detail

    Public Last_Batch As New List(Of GPS.Device__Detail)
    Public Last_Batch_Imgs As New List(Of Image)

    Public Tech_Device_ID As Long = 0
    Public Vehicle_Device_ID As Long = 0

    Public mapCount As Label = Nothing
    Public mapTechName As Label = Nothing
    Public mapTechImg As Image = Nothing

    Public map_Disconnect_Img As Image = Nothing
    Public map_Disconnect_Label As Label = Nothing
    Public map_Disconnect_Placed As Boolean = False

    Public mapIsSetup As Boolean = False
    Public Ping_Count As Integer = 0
    Public Ping_Total As Long = 0
    Public Ping_Avg As Integer = 0
    Public Update_Location As Boolean = False

    Public Job_Count As Integer = 0
    Public Stopped As Boolean = True

    ''' <summary>
    ''' Takes whole minutes between the latest ping, shifted from GMT to local time, and now, then
    ''' sorts them into ranges. 0 gives "&lt;1 min", 45 gives "45 mins" and 90 gives "1.5 hr(s)".
    ''' 2000 gives "1.4 day(s)", since 1440 minutes or more count as days.
    ''' </summary>
    Public Function Get_Age() As String
        Dim mins As Integer = DateDiff(DateInterval.Minute, Current_Ping.GMT_Stamp.ToLocalTime, Now)

        If mins = 0 Then
            Return "<1 min"
        ElseIf mins = 1 Then
            Return "1 min"
        ElseIf mins < 60 Then
            Return mins & " mins"
        ElseIf mins > (60 * 24) - 1 Then
            Return Math.Round(mins / (60 * 24), 1) & " day(s)"
        Else
            Return Math.Round(mins / 60, 1) & " hr(s)"
        End If
    End Function
End Class

Public Class Overlap_Selector
    ''' <summary>
    ''' Holds the drawn copies so the timer tick can take them off the layer again.
    ''' </summary>
    Private GPS_Profiles As New List(Of GPS_Profile)
    Private Temp_Profiles As New List(Of Selector_Profile)

    Public Event Finished(ByVal overlapped_Users As List(Of GPS_Profile))
    Private layerTechs As Microsoft.Maps.MapControl.WPF.MapLayer
    Private Center_Point As Microsoft.Maps.MapControl.WPF.Location
    Public Event tech_icon__Mouse_Up(ByVal sender As Object, ByVal e As Windows.Input.MouseButtonEventArgs)

    ''' <summary>
    ''' Ring slots filled by Setup_Poly. Target_Points holds offsets from the center, and
    ''' Target_Locations holds absolute map positions that Start indexes by slot.
    ''' </summary>
    Private Target_Points As New List(Of PointF)
    Private Target_Locations As New List(Of Microsoft.Maps.MapControl.WPF.Location)

    Private tmr As Timer
    Private Zoom_Level As Double

    Friend Sub Setup(ByVal overlapped_Users As List(Of GPS_Profile), ByVal _layerTechs As Microsoft.Maps.MapControl.WPF.MapLayer, ByVal zoomlevel As Double)
        Zoom_Level = zoomlevel
        GPS_Profiles.AddRange(overlapped_Users.ToArray)
        layerTechs = _layerTechs

        ' The timer starts here, so the spread-out view lasts five seconds from Setup, not from
        ' Start.
        tmr = New Timer
        tmr.Interval = 5000
        AddHandler tmr.Tick, AddressOf tmr__Tick
        tmr.Start()
    End Sub

    ''' <summary>
    ''' Runs once, because the timer is stopped and disposed below. The copies come off the layer
    ''' before the originals, hidden in Start, get full opacity back.
    ''' </summary>
    Private Sub tmr__Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each o In Temp_Profiles
            layerTechs.Children.Remove(o.mapTechImg)
            layerTechs.Children.Remove(o.mapTechName)
            layerTechs.Children.Remove(o.mapCount)
        Next

        For Each o In GPS_Profiles
            o.mapTechImg.Opacity = 1
            o.mapTechName.Opacity = 1
            o.mapCount.Opacity = 1
        Next
        tmr.Stop()
        tmr.Dispose()

        RaiseEvent Finished(GPS_Profiles)
    End Sub

    Friend Sub Start()
        Dim _slot As Integer = 0
        ' The last profile's current ping becomes the ring center, so the list must not be empty.
        Dim example As GPS_Profile = GPS_Profiles(GPS_Profiles.Count - 1)
        Center_Point = New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(example.Current_Ping.Lat), Convert.ToDouble(example.Current_Ping.Lon))

        Setup_Poly()

        Dim _cnt As Integer = 0
        ' Every destination sits 0.003 degrees of latitude south of its ring slot, with longitude
        ' unchanged.
        Dim Loc_Adj_Lat As Double = -0.003
        Dim Loc_Adj_Lon As Double = 0.0

        For Each s In GPS_Profiles
            Dim p As New Selector_Profile
            p.Current_Ping = s.Current_Ping
            p.Last_Ping = s.Last_Ping
            p.per_detail = s.per_detail
            p.Job_Count = s.Job_Count

            p.Icon_Destination = New Microsoft.Maps.MapControl.WPF.Location(Target_Locations(_cnt).Latitude + Loc_Adj_Lat, Target_Locations(_cnt).Longitude + Loc_Adj_Lon)
            ' All copies share the center as their starting position, while Icon_Destination
            ' differs per slot.
            p.Icon_Position = New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(example.Current_Ping.Lat), Convert.ToDouble(example.Current_Ping.Lon))

            _slot += 1
            p.Slot = _slot
            Temp_Profiles.Add(p)

            ' This drawing call must fill p's map controls, since they receive tags and handlers
            ' just below.
            Pulsar_Drawing.Draw_Tech_Selector(p.Icon_Destination, layerTechs, p, 1)
            s.mapTechImg.Opacity = 0
            s.mapTechName.Opacity = 0
            s.mapCount.Opacity = 0


            ' Each control's Tag is the original profile, so a handler of tech_icon__Mouse_Up can
            ' reach it through the sender's Tag. The forwarding fires on MouseDown.
            p.mapTechImg.Tag = s
            AddHandler p.mapTechImg.MouseDown, AddressOf _tech_icon__Mouse_Up
            p.mapTechName.Tag = s
            AddHandler p.mapTechName.MouseDown, AddressOf _tech_icon__Mouse_Up
            p.mapCount.Tag = s
            AddHandler p.mapCount.MouseDown, AddressOf _tech_icon__Mouse_Up
            _cnt += 1
            ' Stops after 12 copies, the largest ring. Any further profiles keep their original
            ' icons visible.
            If _cnt = 12 Then
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Spaces slots evenly on a circle around Center_Point: latitude offset 0.002 + r·cos θ,
    ''' longitude offset r·sin θ. The radius r is 0.02 degrees, 0.065 below zoom 11 and 0.03 below
    ''' zoom 12. Fewer than 4 profiles gives 3 slots 120° apart, fewer than 7 gives 6 slots 60°
    ''' apart, otherwise 12 slots 30° apart. At zoom 12 with two profiles, slot 0 lies 0.022 north
    ''' of the center, and slot 1 lies 0.008 south and 0.0173 east.
    ''' </summary>
    Private Sub Setup_Poly()
        Dim Cir_Lat As Double = 0.002
        Dim Cir_Lon As Double = 0.0
        Dim baseRadius As Double = 0.02

        If Zoom_Level < 11 Then
            baseRadius = baseRadius + 0.045
        ElseIf Zoom_Level < 12 Then
            baseRadius = baseRadius + 0.01
        End If

        If GPS_Profiles.Count < 4 Then
            Target_Points.Clear()
            For i As Integer = 0 To 2
                ' PointF narrows these doubles to Single before they are added to the center
                ' coordinates.
                Dim p As New PointF(Cir_Lat + baseRadius * Math.Cos(i * 120 * Math.PI / 180), Cir_Lon + baseRadius * Math.Sin(i * 120 * Math.PI / 180))
                Target_Points.Add(p)
                Dim l As New Microsoft.Maps.MapControl.WPF.Location(p.X + Center_Point.Latitude, p.Y + Center_Point.Longitude)
                Target_Locations.Add(l)
            Next

        ElseIf GPS_Profiles.Count < 7 Then
            For i As Integer = 0 To 5
                Dim p As New PointF(Cir_Lat + baseRadius * Math.Cos(i * 60 * Math.PI / 180), Cir_Lon + baseRadius * Math.Sin(i * 60 * Math.PI / 180))
                Target_Points.Add(p)
                Dim l As New Microsoft.Maps.MapControl.WPF.Location(p.X + Center_Point.Latitude, p.Y + Center_Point.Longitude)
                Target_Locations.Add(l)
            Next
        Else
            For i As Integer = 0 To 11
                Dim p As New PointF(Cir_Lat + baseRadius * Math.Cos(i * 30 * Math.PI / 180), Cir_Lon + baseRadius * Math.Sin(i * 30 * Math.PI / 180))
                Target_Points.Add(p)
                Dim l As New Microsoft.Maps.MapControl.WPF.Location(p.X + Center_Point.Latitude, p.Y + Center_Point.Longitude)
                Target_Locations.Add(l)
            Next
        End If
    End Sub

    Private Sub _tech_icon__Mouse_Up(ByVal sender As Object, ByVal e As Windows.Input.MouseButtonEventArgs)
        RaiseEvent tech_icon__Mouse_Up(sender, e)
    End Sub

    ''' <summary>
    ''' Reuses GPS_Profile's fields for a drawn copy and adds its slot number plus the start and
    ''' destination of its icon.
    ''' </summary>
    Friend Class Selector_Profile
        Inherits GPS_Profile

        Public Slot As Integer = 0
        Public Icon_Destination As Microsoft.Maps.MapControl.WPF.Location
        Public Icon_Position As Microsoft.Maps.MapControl.WPF.Location
    End Class
End Class
End Namespace
