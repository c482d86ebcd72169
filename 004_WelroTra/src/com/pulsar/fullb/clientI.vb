' Declares a WCF contract for a client session with connect, login, token registration, per-area
' requests, a general Submit and log-off. The area requests send a Submit_Details and receive a
' Result_Details. Active, Settings, Personnel, Reporting, Accounting and Advanced each also come
' in a _T variant that prefixes a Guid token. No member returns a Task, so each call blocks until
' the service replies or faults. ConfigurationName names the endpoint contract entry the client
' configuration must use.
Namespace com.pulsar.fullb
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.fullb.clientI")>  _
    Public Interface clientI
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Connect", ReplyAction:="http://tempuri.org/clientI/ConnectResponse")>  _
        Function Connect() As String
        
        ''' <summary>
        ''' Exchanges byte arrays in both directions. The contract imposes no format on cb or on the
        ''' reply, so the encoding is a matter of agreement between the two ends.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Secure", ReplyAction:="http://tempuri.org/clientI/Login__SecureResponse")>  _
        Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting", ReplyAction:="http://tempuri.org/clientI/AccountingResponse")>  _
        Function Accounting(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting", ReplyAction:="http://tempuri.org/clientI/ReportingResponse")>  _
        Function Reporting(ByVal x As Submit_Details) As Result_Details
        
        ''' <summary>
        ''' IsOneWay is not set, so despite being a Sub this waits for the service's reply. pid, did
        ''' and mid go out as plain Long values with lCode.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/LogOff", ReplyAction:="http://tempuri.org/clientI/LogOffResponse")>  _
        Sub LogOff(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Settings", ReplyAction:="http://tempuri.org/clientI/SettingsResponse")>  _
        Function Settings(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Personnel", ReplyAction:="http://tempuri.org/clientI/PersonnelResponse")>  _
        Function Personnel(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Active", ReplyAction:="http://tempuri.org/clientI/ActiveResponse")>  _
        Function Active(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced", ReplyAction:="http://tempuri.org/clientI/AdvancedResponse")>  _
        Function Advanced(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Email_Action", ReplyAction:="http://tempuri.org/clientI/Email_ActionResponse")>  _
        Function Email_Action(ByVal x As Submit_Details) As Result_Details
        
        ''' <summary>
        ''' The only input is a Guid and the result is a String, so no Submit_Details is involved.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Global_Check", ReplyAction:="http://tempuri.org/clientI/Global_CheckResponse")>  _
        Function Global_Check(ByVal x As System.Guid) As String
        
        ''' <summary>
        ''' The s, l and g arrays are sent independently of each other. Nothing in the contract
        ''' keeps their lengths equal, so caller and service must agree on how entries line up.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Submit", ReplyAction:="http://tempuri.org/clientI/SubmitResponse")>  _
        Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As Result_Details
        
        ''' <summary>
        ''' Sends a Guid token with rCode and returns a Token_Result. The _T calls also lead with a
        ''' Guid token.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Register_Token", ReplyAction:="http://tempuri.org/clientI/Register_TokenResponse")>  _
        Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As Token_Result
        
        ''' <summary>
        ''' Shares Login__Secure's parameter and return types but uses its own Action, so the
        ''' service treats it as a separate operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Web", ReplyAction:="http://tempuri.org/clientI/Login__WebResponse")>  _
        Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        ''' <summary>
        ''' Puts a Token Guid ahead of the Submit_Details. Because its Action is distinct from
        ''' Active's, the service receives it as a different operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Active_T", ReplyAction:="http://tempuri.org/clientI/Active_TResponse")>  _
        Function Active_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Settings_T", ReplyAction:="http://tempuri.org/clientI/Settings_TResponse")>  _
        Function Settings_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Personnel_T", ReplyAction:="http://tempuri.org/clientI/Personnel_TResponse")>  _
        Function Personnel_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting_T", ReplyAction:="http://tempuri.org/clientI/Reporting_TResponse")>  _
        Function Reporting_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting_T", ReplyAction:="http://tempuri.org/clientI/Accounting_TResponse")>  _
        Function Accounting_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        ''' <summary>
        ''' Returns a Result_Details like the other _T operations, and the caller blocks until it
        ''' arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced_T", ReplyAction:="http://tempuri.org/clientI/Advanced_TResponse")>  _
        Function Advanced_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
    End Interface
    
End Namespace
