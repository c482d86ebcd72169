' Stand-in server (TPopServer): the maker's GPS services, which can't be had: com.cynelix.gps's
' GPS_FetchI (at cynelix/gps: the Tech Analyst's GPS breakdown, the board's refresh of digital
' jobs' techs, the admin GPS test) and com.gps's (at gps: the board's Get ETA and the Torsarix ETA,
' GOA and cancel sends). A device's positions are kept in the gps_points table as they are
' inserted (Insert_Point; key = device and stamp, group = the device id) and given back in the
' client's GPS.Device__Detail v2 layout. No device reports here, so a tech has none until one is
' inserted, and the program says so.
Imports System.ServiceModel
Imports System.Text
Imports WelroTra.PRIRELOR

Public Module Gps_Points
    ''' <summary>Insert_Point: a device's position now (UTC).</summary>
    Public Sub Insert(deviceid As Long, lat As Decimal, lon As Decimal, ver As Integer)
        Dim stamp = Date.UtcNow.ToString(Stamps.Format)
        Store.T("gps_points").Put(deviceid & "/" & stamp & "/" & Guid.NewGuid.ToString("N"), 0, deviceid,
                                  String.Join(vbTab, {stamp, lat.ToString(Globalization.CultureInfo.InvariantCulture), lon.ToString(Globalization.CultureInfo.InvariantCulture), ver.ToString}))
        Log.Write("GPS point of device " & deviceid & ": " & lat & ", " & lon)
    End Sub

    ''' <summary>A device's kept positions, oldest first, as (UTC stamp, Device__Detail v2 record).</summary>
    Private Function Points(deviceid As Long) As List(Of (Stamp As Date, Rec As String))
        Return Store.T("gps_points").All().Where(Function(x) x.Group = deviceid AndAlso deviceid <> 0) _
            .Select(Function(x)
                        Dim f = x.Data.Split(vbTab(0))
                        Dim d = Stamps.Parse(f(0))
                        ' Device__Detail.DeCompile__v2: device, GMT stamp, lat, lon, heading, speed, version, disabled ("*" after each, "x!" after the record).
                        Return (d, deviceid & "*" & Date_TS.get_SDT(d) & "*" & f(1) & "*" & f(2) & "*0*0*" & f(3) & "*False*x!")
                    End Function).OrderBy(Function(p) p.Item1).ToList()
    End Function

    ''' <summary>Collect_Points / Collect_Points__v2: the device's newest position ("" when it has none).</summary>
    Public Function Newest(deviceid As Long) As String
        Dim p = Points(deviceid)
        Return If(p.Count = 0, "", p.Last.Rec)
    End Function

    ''' <summary>Collect_Points_Lots: the newest position of each device that has one.</summary>
    Public Function Newest_Of(ids As Long()) As String
        Return String.Concat(If(ids, {}).Distinct().Select(AddressOf Newest))
    End Function

    ''' <summary>Collect_History: "*" (no further page) then the device's positions between the UTC dates.</summary>
    Public Function History(deviceid As Long, dStart As Date, dEnd As Date) As String
        Dim a = dStart.ToUniversalTime, b = dEnd.ToUniversalTime
        If dStart.Kind = DateTimeKind.Unspecified Then a = dStart : b = dEnd
        Return "*" & String.Concat(Points(deviceid).Where(Function(p) p.Stamp >= a AndAlso p.Stamp <= b).Select(Function(p) p.Rec))
    End Function
End Module

''' <summary>com.cynelix.gps.GPS_FetchI's operations that the program calls, under the proxy's names.</summary>
<ServiceContract(Name:="GPS_FetchI", Namespace:="http://tempuri.org/")>
Public Interface ICynelix_Gps
    <OperationContract(Action:="http://tempuri.org/GPS_FetchI/Collect_Points", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_PointsResponse")>
    Function Collect_Points(sCode As String, deviceid As Long) As String
    <OperationContract(Action:="http://tempuri.org/GPS_FetchI/Insert_Point", ReplyAction:="http://tempuri.org/GPS_FetchI/Insert_PointResponse")>
    Sub Insert_Point(deviceid As Long, lat As Decimal, lon As Decimal, ver As Integer)
    <OperationContract(Action:="http://tempuri.org/GPS_FetchI/Collect_Points_Lots", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Points_LotsResponse")>
    Function Collect_Points_Lots(sCode As String, deviceids As Long()) As String
    <OperationContract(Action:="http://tempuri.org/GPS_FetchI/Collect_History", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_HistoryResponse")>
    Function Collect_History(sCode As String, lID As Long, dStart As Date, dEnd As Date) As String
End Interface

''' <summary>com.gps.GPS_FetchI's operation that the program calls (the newest position as UTF-8 bytes, Nothing when none).</summary>
<ServiceContract(Name:="GPS_FetchI", Namespace:="http://tempuri.org/")>
Public Interface IGps
    <OperationContract(Action:="http://tempuri.org/GPS_FetchI/Collect_Points__v2", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Points__v2Response")>
    Function Collect_Points__v2(sCode As String, lID As Long) As Byte()
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Gps_Service
    Implements ICynelix_Gps

    Public Function Collect_Points(sCode As String, deviceid As Long) As String Implements ICynelix_Gps.Collect_Points
        Return Gps_Points.Newest(deviceid)
    End Function
    Public Sub Insert_Point(deviceid As Long, lat As Decimal, lon As Decimal, ver As Integer) Implements ICynelix_Gps.Insert_Point
        Gps_Points.Insert(deviceid, lat, lon, ver)
    End Sub
    Public Function Collect_Points_Lots(sCode As String, deviceids As Long()) As String Implements ICynelix_Gps.Collect_Points_Lots
        Return Gps_Points.Newest_Of(deviceids)
    End Function
    Public Function Collect_History(sCode As String, lID As Long, dStart As Date, dEnd As Date) As String Implements ICynelix_Gps.Collect_History
        Return Gps_Points.History(lID, dStart, dEnd)
    End Function
End Class

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Gps_V2_Service
    Implements IGps

    Public Function Collect_Points__v2(sCode As String, lID As Long) As Byte() Implements IGps.Collect_Points__v2
        Dim s = Gps_Points.Newest(lID)
        Return If(s = "", Nothing, Encoding.UTF8.GetBytes(s))
    End Function
End Class
