' Declares the same set of operations as the calvoza full clientI contract, with the same Action
' strings and signatures. Here, though, every operation is paired with an Async twin that returns
' a Task and shares its partner's Action. Messages from either contract therefore carry matching
' Action headers. Callers choose per call whether to block or await, and the service sees a single
' operation either way. Most operations send a Submit_Details and receive a Result_Details. The _T
' set prefixes a Guid token, and the login calls use byte arrays.
Namespace com.pulsar.fullc
    
    ''' <summary>
    ''' This ConfigurationName differs from those of the other clientI contracts. Each contract
    ''' therefore needs its own endpoint configuration entry, even where the operations coincide.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.fullc.clientI")>  _
    Public Interface clientI
        
        ''' <summary>
        ''' Connect and ConnectAsync form a pair, and awaiting ConnectAsync yields the same String
        ''' the blocking call returns. Every pair below follows the same rule. The Async member must
        ''' keep its partner's Action, ReplyAction and parameters; otherwise WCF sees two operations
        ''' claiming one Action and refuses the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Connect", ReplyAction:="http://tempuri.org/clientI/ConnectResponse")>  _
        Function Connect() As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Connect", ReplyAction:="http://tempuri.org/clientI/ConnectResponse")>  _
        Function ConnectAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Login__Secure sends lCode and the cb bytes and returns bytes. Neither array has a layout
        ''' fixed here, so caller and service must agree on it outside the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Secure", ReplyAction:="http://tempuri.org/clientI/Login__SecureResponse")>  _
        Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Secure", ReplyAction:="http://tempuri.org/clientI/Login__SecureResponse")>  _
        Function Login__SecureAsync(ByVal lCode As String, ByVal cb() As Byte) As System.Threading.Tasks.Task(Of Byte())
        
        ''' <summary>
        ''' Accounting, Reporting, Settings, Personnel, Active, Advanced and Email_Action all take
        ''' one Submit_Details and return a Result_Details. They differ only by Action, so the
        ''' service chooses its handling from the Action alone. Calling the wrong method sends a
        ''' well-formed message to the wrong handler.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting", ReplyAction:="http://tempuri.org/clientI/AccountingResponse")>  _
        Function Accounting(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting", ReplyAction:="http://tempuri.org/clientI/AccountingResponse")>  _
        Function AccountingAsync(ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting", ReplyAction:="http://tempuri.org/clientI/ReportingResponse")>  _
        Function Reporting(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting", ReplyAction:="http://tempuri.org/clientI/ReportingResponse")>  _
        Function ReportingAsync(ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        ''' <summary>
        ''' LogOff is a request-reply Sub, not a one-way operation. The blocking form waits for the
        ''' reply, and a service fault raises an exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/LogOff", ReplyAction:="http://tempuri.org/clientI/LogOffResponse")>  _
        Sub LogOff(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long)
        
        ''' <summary>
        ''' LogOffAsync returns a plain Task because the reply carries no value. The Task completes
        ''' only when the reply arrives, and a fault is raised when the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/LogOff", ReplyAction:="http://tempuri.org/clientI/LogOffResponse")>  _
        Function LogOffAsync(ByVal lCode As String, ByVal pid As Long, ByVal did As Long, ByVal mid As Long) As System.Threading.Tasks.Task
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Settings", ReplyAction:="http://tempuri.org/clientI/SettingsResponse")>  _
        Function Settings(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Settings", ReplyAction:="http://tempuri.org/clientI/SettingsResponse")>  _
        Function SettingsAsync(ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Personnel", ReplyAction:="http://tempuri.org/clientI/PersonnelResponse")>  _
        Function Personnel(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Personnel", ReplyAction:="http://tempuri.org/clientI/PersonnelResponse")>  _
        Function PersonnelAsync(ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Active", ReplyAction:="http://tempuri.org/clientI/ActiveResponse")>  _
        Function Active(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Active", ReplyAction:="http://tempuri.org/clientI/ActiveResponse")>  _
        Function ActiveAsync(ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced", ReplyAction:="http://tempuri.org/clientI/AdvancedResponse")>  _
        Function Advanced(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced", ReplyAction:="http://tempuri.org/clientI/AdvancedResponse")>  _
        Function AdvancedAsync(ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Email_Action", ReplyAction:="http://tempuri.org/clientI/Email_ActionResponse")>  _
        Function Email_Action(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Email_Action", ReplyAction:="http://tempuri.org/clientI/Email_ActionResponse")>  _
        Function Email_ActionAsync(ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        ''' <summary>
        ''' Global_Check sends only a Guid and returns a String. Its Async twin yields that same
        ''' String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Global_Check", ReplyAction:="http://tempuri.org/clientI/Global_CheckResponse")>  _
        Function Global_Check(ByVal x As System.Guid) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Global_Check", ReplyAction:="http://tempuri.org/clientI/Global_CheckResponse")>  _
        Function Global_CheckAsync(ByVal x As System.Guid) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Submit sends its payload as separate arguments rather than a Submit_Details object.
        ''' These are a Guid token, ma_id, header, section and pageid, followed by String, Long and
        ''' Guid arrays. The parameter names and order define the request body, so renaming or
        ''' reordering any of them breaks the call unless the service changes too. SubmitAsync below
        ''' must change in step.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Submit", ReplyAction:="http://tempuri.org/clientI/SubmitResponse")>  _
        Function Submit(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Submit", ReplyAction:="http://tempuri.org/clientI/SubmitResponse")>  _
        Function SubmitAsync(ByVal token As System.Guid, ByVal ma_id As Long, ByVal header As Integer, ByVal section As Integer, ByVal pageid As Long, ByVal s() As String, ByVal l() As Long, ByVal g() As System.Guid) As System.Threading.Tasks.Task(Of Result_Details)
        
        ''' <summary>
        ''' Register_Token returns a Token_Result. It is the only operation here whose reply is not
        ''' a String, a byte array, a Result_Details or nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Register_Token", ReplyAction:="http://tempuri.org/clientI/Register_TokenResponse")>  _
        Function Register_Token(ByVal token As System.Guid, ByVal rCode As String) As Token_Result
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Register_Token", ReplyAction:="http://tempuri.org/clientI/Register_TokenResponse")>  _
        Function Register_TokenAsync(ByVal token As System.Guid, ByVal rCode As String) As System.Threading.Tasks.Task(Of Token_Result)
        
        ''' <summary>
        ''' Login__Web mirrors the signature of Login__Secure under a separate Action. Only the
        ''' Action tells the service which login path the caller meant.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Web", ReplyAction:="http://tempuri.org/clientI/Login__WebResponse")>  _
        Function Login__Web(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Web", ReplyAction:="http://tempuri.org/clientI/Login__WebResponse")>  _
        Function Login__WebAsync(ByVal lCode As String, ByVal cb() As Byte) As System.Threading.Tasks.Task(Of Byte())
        
        ''' <summary>
        ''' The _T operations repeat the Submit_Details operations with a Token Guid placed first,
        ''' and each posts to its own Action. Active_T is therefore never handled as Active, even
        ''' when given the same Submit_Details.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Active_T", ReplyAction:="http://tempuri.org/clientI/Active_TResponse")>  _
        Function Active_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Active_T", ReplyAction:="http://tempuri.org/clientI/Active_TResponse")>  _
        Function Active_TAsync(ByVal Token As System.Guid, ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Settings_T", ReplyAction:="http://tempuri.org/clientI/Settings_TResponse")>  _
        Function Settings_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Settings_T", ReplyAction:="http://tempuri.org/clientI/Settings_TResponse")>  _
        Function Settings_TAsync(ByVal Token As System.Guid, ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Personnel_T", ReplyAction:="http://tempuri.org/clientI/Personnel_TResponse")>  _
        Function Personnel_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Personnel_T", ReplyAction:="http://tempuri.org/clientI/Personnel_TResponse")>  _
        Function Personnel_TAsync(ByVal Token As System.Guid, ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting_T", ReplyAction:="http://tempuri.org/clientI/Reporting_TResponse")>  _
        Function Reporting_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting_T", ReplyAction:="http://tempuri.org/clientI/Reporting_TResponse")>  _
        Function Reporting_TAsync(ByVal Token As System.Guid, ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting_T", ReplyAction:="http://tempuri.org/clientI/Accounting_TResponse")>  _
        Function Accounting_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting_T", ReplyAction:="http://tempuri.org/clientI/Accounting_TResponse")>  _
        Function Accounting_TAsync(ByVal Token As System.Guid, ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced_T", ReplyAction:="http://tempuri.org/clientI/Advanced_TResponse")>  _
        Function Advanced_T(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Advanced_T", ReplyAction:="http://tempuri.org/clientI/Advanced_TResponse")>  _
        Function Advanced_TAsync(ByVal Token As System.Guid, ByVal x As Submit_Details) As System.Threading.Tasks.Task(Of Result_Details)
    End Interface
End Namespace
