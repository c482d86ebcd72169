' Declares a WCF contract for a client session: Connect, two byte-array login calls, token
' registration, area calls such as Accounting and Reporting, a general Submit, and LogOff. The
' area calls take a Submit_Details and return a Result_Details. Each area call in the Active,
' Settings, Personnel, Reporting, Accounting and Advanced group also has a _T form that sends a
' Guid token first. No operation has a Task form, so every call blocks until a reply or fault
' arrives. ConfigurationName links the contract to its endpoint in configuration.
Namespace com.pulsar.full
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.full.clientI")>  _
    Public Interface clientI
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Connect", ReplyAction:="http://tempuri.org/clientI/ConnectResponse")>  _
        Function Connect() As String
        
        ''' <summary>
        ''' lCode and the cb bytes go out and a Byte array comes back. The contract gives neither
        ''' array any structure, so both ends must agree on the encoding.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Secure", ReplyAction:="http://tempuri.org/clientI/Login__SecureResponse")>  _
        Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting", ReplyAction:="http://tempuri.org/clientI/AccountingResponse")>  _
        Function Accounting(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting", ReplyAction:="http://tempuri.org/clientI/ReportingResponse")>  _
        Function Reporting(ByVal x As Submit_Details) As Result_Details
        
        ''' <summary>
        ''' This Sub still waits for a reply because IsOneWay is not set. The three Long ids are
        ''' passed as plain values alongside lCode.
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
        ''' Sends only a Guid and returns a String, with no Submit_Details involved.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Global_Check", ReplyAction:="http://tempuri.org/clientI/Global_CheckResponse")>  _
        Function Global_Check(ByVal x As System.Guid) As String
        
        ''' <summary>
        ''' Sends three parallel arrays of String, Long and Guid plus scalar ids and a token. The
        ''' contract does not tie the array lengths together, so any pairing between entries is for
        ''' caller and service to agree on.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Submit", ReplyAction:="http://tempuri.org/clientI/SubmitResponse")>  _
        Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As Result_Details
        
        ''' <summary>
        ''' A Guid token and rCode go out and a Token_Result comes back. The _T operations take a
        ''' Guid token as their first argument.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Register_Token", ReplyAction:="http://tempuri.org/clientI/Register_TokenResponse")>  _
        Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As Token_Result
        
        ''' <summary>
        ''' Has the same signature as Login__Secure but a different Action, so the service handles
        ''' it as a distinct operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Web", ReplyAction:="http://tempuri.org/clientI/Login__WebResponse")>  _
        Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        ''' <summary>
        ''' The _T form adds a Token Guid before the Submit_Details. Its Action differs from
        ''' Active's, so the service receives it as a separate operation.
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
        ''' Like the other _T calls, this returns a Result_Details and blocks until the reply
        ''' arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced_T", ReplyAction:="http://tempuri.org/clientI/Advanced_TResponse")>  _
        Function Advanced_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
    End Interface
    
End Namespace
