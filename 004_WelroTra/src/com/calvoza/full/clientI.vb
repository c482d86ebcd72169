' Declares a WCF service contract through which callers reach a remote service. A channel or
' client built on clientI turns each method call into a SOAP request carrying the operation's
' Action, then waits for the message tagged with its ReplyAction. Most operations send a
' Submit_Details and receive a Result_Details. The _T operations put a Guid token ahead of that
' same payload, and the login calls exchange raw byte arrays. Every method here is blocking, and
' none returns a Task.
Namespace com.calvoza.full
    
    ''' <summary>
    ''' ConfigurationName is the key that an endpoint entry in the application configuration must
    ''' name to bind to this contract. Renaming the namespace or interface leaves existing
    ''' configuration working, but changing this string breaks it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.calvoza.full.clientI")>  _
    Public Interface clientI
        
        ''' <summary>
        ''' The service dispatches each request by its exact Action value. Editing the Action or
        ''' ReplyAction string on any operation therefore stops the call from reaching its handler,
        ''' even though the method signature still compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Connect", ReplyAction:="http://tempuri.org/clientI/ConnectResponse")>  _
        Function Connect() As String
        
        ''' <summary>
        ''' Login__Secure passes lCode as text and cb as a byte array, and it returns bytes. The
        ''' contract fixes no layout for either array, so caller and service must agree on it
        ''' separately.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Secure", ReplyAction:="http://tempuri.org/clientI/Login__SecureResponse")>  _
        Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting", ReplyAction:="http://tempuri.org/clientI/AccountingResponse")>  _
        Function Accounting(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting", ReplyAction:="http://tempuri.org/clientI/ReportingResponse")>  _
        Function Reporting(ByVal x As Submit_Details) As Result_Details
        
        ''' <summary>
        ''' LogOff is a Sub, yet it declares a ReplyAction and is not marked one-way. The caller
        ''' therefore blocks until the service answers, and a service fault surfaces as an exception
        ''' rather than being dropped.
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
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Global_Check", ReplyAction:="http://tempuri.org/clientI/Global_CheckResponse")>  _
        Function Global_Check(ByVal x As System.Guid) As String
        
        ''' <summary>
        ''' Submit sends its payload as separate arguments instead of a Submit_Details object:
        ''' scalar keys followed by String, Long and Guid arrays. The parameter names and order
        ''' define the request body. Renaming or reordering them here without the service doing the
        ''' same breaks the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Submit", ReplyAction:="http://tempuri.org/clientI/SubmitResponse")>  _
        Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As Result_Details
        
        ''' <summary>
        ''' Register_Token pairs a Guid token with an rCode string. It returns a Token_Result
        ''' instead of the Result_Details used by the other data operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Register_Token", ReplyAction:="http://tempuri.org/clientI/Register_TokenResponse")>  _
        Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As Token_Result
        
        ''' <summary>
        ''' Login__Web has exactly the same signature as Login__Secure, but under its own Action.
        ''' The service can tell the two apart only by that Action string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Web", ReplyAction:="http://tempuri.org/clientI/Login__WebResponse")>  _
        Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        ''' <summary>
        ''' Each _T operation takes a Token Guid before the Submit_Details that its untokened
        ''' counterpart takes, and it posts to a separate Action. The two forms are therefore
        ''' distinct service operations, not overloads, and Active_T is never handled as Active.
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
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced_T", ReplyAction:="http://tempuri.org/clientI/Advanced_TResponse")>  _
        Function Advanced_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
    End Interface
End Namespace
