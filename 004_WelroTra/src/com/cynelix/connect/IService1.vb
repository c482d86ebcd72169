' Declares a WCF contract in which every operation appears twice, as a blocking method and as an
' Async twin that returns a Task. Both members of each pair carry identical Action and ReplyAction
' values, so WCF maps them to one service operation. The service sees no difference; only the
' caller's waiting model changes. The lookup, status and fetch calls take a single code or call-id
' string and return bytes, an Integer or a Status_Detail, while the logging and data calls push
' values to the service.
Namespace com.cynelix.connect
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.cynelix.connect.IService1")>  _
    Public Interface IService1
        
        ''' <summary>
        ''' Lookup__By_Number sends both values as strings, so phonenumber reaches the service
        ''' exactly as the caller formatted it. The reply is raw bytes whose layout this contract
        ''' does not define.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Lookup__By_Number", ReplyAction:="http://tempuri.org/IService1/Lookup__By_NumberResponse")>  _
        Function Lookup__By_Number(ByVal lcode As String, ByVal phonenumber As String) As Byte()
        
        ''' <summary>
        ''' This Async twin must keep the same Action and parameter list as its blocking partner. If
        ''' the two drift apart, they no longer form a pair, and two operations claiming one Action
        ''' make the contract invalid.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Lookup__By_Number", ReplyAction:="http://tempuri.org/IService1/Lookup__By_NumberResponse")>  _
        Function Lookup__By_NumberAsync(ByVal lcode As String, ByVal phonenumber As String) As System.Threading.Tasks.Task(Of Byte())
        
        ''' <summary>
        ''' Check_Status returns a bare Integer. Check_Status_v2 takes the same sCall_id but returns
        ''' a Status_Detail under a different Action, so the two can coexist on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status", ReplyAction:="http://tempuri.org/IService1/Check_StatusResponse")>  _
        Function Check_Status(ByVal sCall_id As String) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status", ReplyAction:="http://tempuri.org/IService1/Check_StatusResponse")>  _
        Function Check_StatusAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Fetch_Pictures and Fetch_Quote share a signature. They differ only in Action and in what
        ''' the service places in the returned byte array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Pictures", ReplyAction:="http://tempuri.org/IService1/Fetch_PicturesResponse")>  _
        Function Fetch_Pictures(ByVal sCall_id As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Pictures", ReplyAction:="http://tempuri.org/IService1/Fetch_PicturesResponse")>  _
        Function Fetch_PicturesAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte())
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Quote", ReplyAction:="http://tempuri.org/IService1/Fetch_QuoteResponse")>  _
        Function Fetch_Quote(ByVal sCall_id As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Quote", ReplyAction:="http://tempuri.org/IService1/Fetch_QuoteResponse")>  _
        Function Fetch_QuoteAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte())
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status_v2", ReplyAction:="http://tempuri.org/IService1/Check_Status_v2Response")>  _
        Function Check_Status_v2(ByVal sCall_id As String) As Status_Detail
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status_v2", ReplyAction:="http://tempuri.org/IService1/Check_Status_v2Response")>  _
        Function Check_Status_v2Async(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Status_Detail)
        
        ''' <summary>
        ''' Questions_Results is a Sub, but it keeps a ReplyAction and is not one-way. The caller
        ''' still waits for the service's empty reply and sees any fault. For the same reason, its
        ''' Async form returns a non-generic Task rather than nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Questions_Results", ReplyAction:="http://tempuri.org/IService1/Questions_ResultsResponse")>  _
        Sub Questions_Results(ByVal scode As String, ByVal s As String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Questions_Results", ReplyAction:="http://tempuri.org/IService1/Questions_ResultsResponse")>  _
        Function Questions_ResultsAsync(ByVal scode As String, ByVal s As String) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' SMS_Log mixes strings, two Long identifiers and a Guid. Its Boolean reply is the only
        ''' outcome signal the contract gives the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/SMS_Log", ReplyAction:="http://tempuri.org/IService1/SMS_LogResponse")>  _
        Function SMS_Log(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/SMS_Log", ReplyAction:="http://tempuri.org/IService1/SMS_LogResponse")>  _
        Function SMS_LogAsync(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' Send_Data sends xCode, an Integer Header and a String array, and it returns a String.
        ''' Its Action string is the same one that com.pulsar.reporting uses for a Send_Data with a
        ''' different signature.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Send_Data", ReplyAction:="http://tempuri.org/IService1/Send_DataResponse")>  _
        Function Send_Data(ByVal xCode As String, ByVal Header As Integer, ByVal s() As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Send_Data", ReplyAction:="http://tempuri.org/IService1/Send_DataResponse")>  _
        Function Send_DataAsync(ByVal xCode As String, ByVal Header As Integer, ByVal s() As String) As System.Threading.Tasks.Task(Of String)
    End Interface
End Namespace
