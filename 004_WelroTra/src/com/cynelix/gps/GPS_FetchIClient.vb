' Wraps a WCF contract for reading and recording positions and forwards each call unchanged to the
' ClientBase channel. The operations come in pairs: a blocking call and a Task-returning twin with
' the same arguments. There are two parallel families, a plain one and one with Veh in its names.
' Each family has a single-point insert, a multi-ID collect and a date-range history read, and
' only the plain family also has a single-ID collect. Reads return a string built by the service;
' inserts return nothing.
Namespace com.cynelix.gps
    
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class GPS_FetchIClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.cynelix.gps.GPS_FetchI)
        Implements WelroTra.com.cynelix.gps.GPS_FetchI
        
        ''' <summary>
        ''' Uses the contract's single endpoint from configuration; construction fails if there is
        ''' none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry; the binding and the address come from the arguments.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function Collect_Points(ByVal sCode As String, ByVal deviceid As Long) As String Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_Points
            Return MyBase.Channel.Collect_Points(sCode, deviceid)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task directly; the string reply is available once the Task
        ''' completes.
        ''' </summary>
        Public Function Collect_PointsAsync(ByVal sCode As String, ByVal deviceid As Long) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_PointsAsync
            Return MyBase.Channel.Collect_PointsAsync(sCode, deviceid)
        End Function
        
        ''' <summary>
        ''' lat and lon are Decimal, so the coordinates keep their exact decimal digits when sent;
        ''' ver is passed through unchanged.
        ''' </summary>
        Public Sub Insert_Point(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer) Implements WelroTra.com.cynelix.gps.GPS_FetchI.Insert_Point
            MyBase.Channel.Insert_Point(deviceid, lat, lon, ver)
        End Sub
        
        ''' <summary>
        ''' The Task has no result and completes once the service has answered.
        ''' </summary>
        Public Function Insert_PointAsync(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer) As System.Threading.Tasks.Task Implements WelroTra.com.cynelix.gps.GPS_FetchI.Insert_PointAsync
            Return MyBase.Channel.Insert_PointAsync(deviceid, lat, lon, ver)
        End Function
        
        ''' <summary>
        ''' deviceids sends many IDs in one request, and the service answers with one string for all
        ''' of them.
        ''' </summary>
        Public Function Collect_Points_Lots(ByVal sCode As String, ByVal deviceids() As Long) As String Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_Points_Lots
            Return MyBase.Channel.Collect_Points_Lots(sCode, deviceids)
        End Function
        
        Public Function Collect_Points_LotsAsync(ByVal sCode As String, ByVal deviceids() As Long) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_Points_LotsAsync
            Return MyBase.Channel.Collect_Points_LotsAsync(sCode, deviceids)
        End Function
        
        ''' <summary>
        ''' dStart and dEnd are sent as given; this client does not check their order or range.
        ''' </summary>
        Public Function Collect_History(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As String Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_History
            Return MyBase.Channel.Collect_History(sCode, lID, dStart, dEnd)
        End Function
        
        Public Function Collect_HistoryAsync(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_HistoryAsync
            Return MyBase.Channel.Collect_HistoryAsync(sCode, lID, dStart, dEnd)
        End Function
        
        ''' <summary>
        ''' Veh counterpart of Collect_Points_Lots, with the same array argument and a single string
        ''' reply.
        ''' </summary>
        Public Function Collect_Veh_Points_Lots(ByVal sCode As String, ByVal deviceids() As Long) As String Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_Veh_Points_Lots
            Return MyBase.Channel.Collect_Veh_Points_Lots(sCode, deviceids)
        End Function
        
        Public Function Collect_Veh_Points_LotsAsync(ByVal sCode As String, ByVal deviceids() As Long) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_Veh_Points_LotsAsync
            Return MyBase.Channel.Collect_Veh_Points_LotsAsync(sCode, deviceids)
        End Function
        
        ''' <summary>
        ''' Same parameters as Insert_Point, but sent to the separate Veh operation.
        ''' </summary>
        Public Sub Insert_Veh_Point(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer) Implements WelroTra.com.cynelix.gps.GPS_FetchI.Insert_Veh_Point
            MyBase.Channel.Insert_Veh_Point(deviceid, lat, lon, ver)
        End Sub
        
        Public Function Insert_Veh_PointAsync(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer) As System.Threading.Tasks.Task Implements WelroTra.com.cynelix.gps.GPS_FetchI.Insert_Veh_PointAsync
            Return MyBase.Channel.Insert_Veh_PointAsync(deviceid, lat, lon, ver)
        End Function
        
        ''' <summary>
        ''' Veh counterpart of Collect_History with identical parameters, and it is just as
        ''' unchecked.
        ''' </summary>
        Public Function Collect_Vehicle_History(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As String Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_Vehicle_History
            Return MyBase.Channel.Collect_Vehicle_History(sCode, lID, dStart, dEnd)
        End Function
        
        Public Function Collect_Vehicle_HistoryAsync(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.cynelix.gps.GPS_FetchI.Collect_Vehicle_HistoryAsync
            Return MyBase.Channel.Collect_Vehicle_HistoryAsync(sCode, lID, dStart, dEnd)
        End Function
    End Class
End Namespace
