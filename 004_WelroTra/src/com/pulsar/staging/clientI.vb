' Declares a blocking WCF contract that holds a subset of the full clientI operations, with
' identical Action strings and signatures. It covers connection, byte-array login, LogOff,
' Global_Check and the single Submit_Details operations. It lacks Submit, Register_Token,
' Login__Web and the tokened _T operations, so code moved onto this contract must drop those
' calls.
Namespace com.pulsar.staging
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.staging.clientI")>  _
    Public Interface clientI
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Connect", ReplyAction:="http://tempuri.org/clientI/ConnectResponse")>  _
        Function Connect() As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Secure", ReplyAction:="http://tempuri.org/clientI/Login__SecureResponse")>  _
        Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting", ReplyAction:="http://tempuri.org/clientI/AccountingResponse")>  _
        Function Accounting(ByVal x As Submit_Details) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting", ReplyAction:="http://tempuri.org/clientI/ReportingResponse")>  _
        Function Reporting(ByVal x As Submit_Details) As Result_Details
        
        ''' <summary>
        ''' LogOff returns nothing, but it is not one-way. It still waits for the service's reply
        ''' before returning, and any fault surfaces as an exception.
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
        ''' Global_Check sends only a Guid and returns a String, matching the operation of the same
        ''' name in the full clientI contracts.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Global_Check", ReplyAction:="http://tempuri.org/clientI/Global_CheckResponse")>  _
        Function Global_Check(ByVal x As System.Guid) As String
    End Interface
End Namespace
