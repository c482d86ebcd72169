' Declares a WCF contract for phone-number lookup, per-call status checks, picture and quote
' fetches, question results and SMS logging. Most operations are keyed by sCall_id and return a
' raw Byte array, an Integer or a Status_Detail object. Every operation has a blocking form and a
' Task form sharing the same Action, so the pair reaches one service operation. The Sub operations
' carry a ReplyAction and are not marked one-way, so callers still wait for the service to finish.
Namespace com.pulsar.connect
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.connect.IService1")>  _
    Public Interface IService1
        
        ''' <summary>
        ''' The reply is a Byte array whose shape the contract does not state, so callers must know
        ''' how to decode it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Lookup__By_Number", ReplyAction:="http://tempuri.org/IService1/Lookup__By_NumberResponse")>  _
        Function Lookup__By_Number(ByVal lcode As String, ByVal phonenumber As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Lookup__By_Number", ReplyAction:="http://tempuri.org/IService1/Lookup__By_NumberResponse")>  _
        Function Lookup__By_NumberAsync(ByVal lcode As String, ByVal phonenumber As String) As System.Threading.Tasks.Task(Of Byte())
        
        ''' <summary>
        ''' Returns a bare Integer status, while Check_Status_v2 returns a Status_Detail object for
        ''' the same kind of sCall_id.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status", ReplyAction:="http://tempuri.org/IService1/Check_StatusResponse")>  _
        Function Check_Status(ByVal sCall_id As String) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status", ReplyAction:="http://tempuri.org/IService1/Check_StatusResponse")>  _
        Function Check_StatusAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Integer)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Pictures", ReplyAction:="http://tempuri.org/IService1/Fetch_PicturesResponse")>  _
        Function Fetch_Pictures(ByVal sCall_id As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Pictures", ReplyAction:="http://tempuri.org/IService1/Fetch_PicturesResponse")>  _
        Function Fetch_PicturesAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte())
        
        ''' <summary>
        ''' Fetch_Pictures and Fetch_Quote take the same single argument and differ only in Action,
        ''' so swapping them still compiles but asks the service for the other data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Quote", ReplyAction:="http://tempuri.org/IService1/Fetch_QuoteResponse")>  _
        Function Fetch_Quote(ByVal sCall_id As String) As Byte()

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Fetch_Quote", ReplyAction:="http://tempuri.org/IService1/Fetch_QuoteResponse")>
        Function Fetch_QuoteAsync(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Byte())

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status_v2", ReplyAction:="http://tempuri.org/IService1/Check_Status_v2Response")>
        Function Check_Status_v2(ByVal sCall_id As String) As Status_Detail

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Check_Status_v2", ReplyAction:="http://tempuri.org/IService1/Check_Status_v2Response")>
        Function Check_Status_v2Async(ByVal sCall_id As String) As System.Threading.Tasks.Task(Of Status_Detail)

        ''' <summary>
        ''' Although this is a Sub, the call blocks until the service answers because IsOneWay is
        ''' not set. A service fault surfaces as an exception even though there is no return value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Questions_Results", ReplyAction:="http://tempuri.org/IService1/Questions_ResultsResponse")>
        Sub Questions_Results(ByVal scode As String, ByVal s As String)

        ''' <summary>
        ''' The plain Task completes when the reply arrives and carries no value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Questions_Results", ReplyAction:="http://tempuri.org/IService1/Questions_ResultsResponse")>
        Function Questions_ResultsAsync(ByVal scode As String, ByVal s As String) As System.Threading.Tasks.Task

        ''' <summary>
        ''' MA_ID and Loc_ID are Longs and Call_UID is a Guid. The Boolean is the service's answer,
        ''' and transport failures arrive as exceptions rather than as False.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/SMS_Log", ReplyAction:="http://tempuri.org/IService1/SMS_LogResponse")>
        Function SMS_Log(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As Boolean

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/SMS_Log", ReplyAction:="http://tempuri.org/IService1/SMS_LogResponse")>
        Function SMS_LogAsync(ByVal smcode As String, ByVal data As String, ByVal target As String, ByVal MA_ID As Long, ByVal Call_UID As System.Guid, ByVal Loc_ID As Long) As System.Threading.Tasks.Task(Of Boolean)

    End Interface
    
End Namespace
