Namespace com.cynelix.gps
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.cynelix.gps.GPS_FetchI")>  _
    Public Interface GPS_FetchI
        
        ''' <summary>
        ''' Collect_Points and Collect_PointsAsync carry the same Action and ReplyAction, so WCF
        ''' treats them as one operation on the wire. The caller picks a blocking String result or a
        ''' Task(Of String). If either Action string changes on its own, the pair no longer maps to
        ''' the same service operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Points", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_PointsResponse")>  _
        Function Collect_Points(ByVal sCode As String, ByVal deviceid As Long) As String
        
        ''' <summary>
        ''' The Task completes when the reply message arrives. A fault from the service surfaces
        ''' when the Task is awaited, not when this method returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Points", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_PointsResponse")>  _
        Function Collect_PointsAsync(ByVal sCode As String, ByVal deviceid As Long) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Insert_Point returns nothing, yet it declares a ReplyAction and is not marked one-way.
        ''' The call is therefore request-reply: the caller waits for the service's empty reply, and
        ''' service faults still reach the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Insert_Point", ReplyAction:="http://tempuri.org/GPS_FetchI/Insert_PointResponse")>  _
        Sub Insert_Point(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer)
        
        ''' <summary>
        ''' Because the operation has no result, the async form returns a plain Task rather than
        ''' Task(Of String).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Insert_Point", ReplyAction:="http://tempuri.org/GPS_FetchI/Insert_PointResponse")>  _
        Function Insert_PointAsync(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Collect_Points_Lots sends the whole deviceids array in one request message and gets back
        ''' a single String for the batch. The array is passed as given, with no client-side check
        ''' for Nothing, empty or duplicate ids.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Points_Lots", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Points_LotsResponse")>  _
        Function Collect_Points_Lots(ByVal sCode As String, ByVal deviceids() As Long) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Points_Lots", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Points_LotsResponse")>  _
        Function Collect_Points_LotsAsync(ByVal sCode As String, ByVal deviceids() As Long) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Collect_History sends dStart and dEnd unchanged. Nothing on the client checks that
        ''' dStart is before dEnd.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_History", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_HistoryResponse")>  _
        Function Collect_History(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_History", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_HistoryResponse")>  _
        Function Collect_HistoryAsync(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Collect_Veh_Points_Lots has the same parameter and result types as Collect_Points_Lots.
        ''' Only its Action string tells the service which operation is meant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Veh_Points_Lots", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Veh_Points_LotsResponse")>  _
        Function Collect_Veh_Points_Lots(ByVal sCode As String, ByVal deviceids() As Long) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Veh_Points_Lots", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Veh_Points_LotsResponse")>  _
        Function Collect_Veh_Points_LotsAsync(ByVal sCode As String, ByVal deviceids() As Long) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Insert_Veh_Point has the same parameter list as Insert_Point and differs only in its
        ''' Action and ReplyAction. Swapping the two by mistake still compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Insert_Veh_Point", ReplyAction:="http://tempuri.org/GPS_FetchI/Insert_Veh_PointResponse")>  _
        Sub Insert_Veh_Point(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Insert_Veh_Point", ReplyAction:="http://tempuri.org/GPS_FetchI/Insert_Veh_PointResponse")>  _
        Function Insert_Veh_PointAsync(ByVal deviceid As Long, ByVal lat As Decimal, ByVal lon As Decimal, ByVal ver As Integer) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Collect_Vehicle_History mirrors Collect_History's signature. The Action string alone
        ''' decides which history the service returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Vehicle_History", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Vehicle_HistoryResponse")>  _
        Function Collect_Vehicle_History(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GPS_FetchI/Collect_Vehicle_History", ReplyAction:="http://tempuri.org/GPS_FetchI/Collect_Vehicle_HistoryResponse")>  _
        Function Collect_Vehicle_HistoryAsync(ByVal sCode As String, ByVal lID As Long, ByVal dStart As Date, ByVal dEnd As Date) As System.Threading.Tasks.Task(Of String)
    End Interface
    
    ''' <summary>
    ''' GPS_FetchIChannel joins the contract with IClientChannel. A channel built from it by a
    ''' ChannelFactory can then both make the calls above and be opened, closed or aborted through
    ''' one reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface GPS_FetchIChannel
        Inherits WelroTra.com.cynelix.gps.GPS_FetchI, System.ServiceModel.IClientChannel
    End Interface
End Namespace
