' Declares a WCF contract whose data operations take flat scalar arguments instead of a
' Submit_Details object. Each of them takes an eCode string, an Integer header, two Longs and two
' Strings, and returns a Result_Details. Connect and Login__Secure keep the same shapes they have
' in the other clientI contracts.
Namespace com.pulsar.primary
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.primary.clientI")>  _
    Public Interface clientI
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Connect", ReplyAction:="http://tempuri.org/clientI/ConnectResponse")>  _
        Function Connect() As String
        
        ''' <summary>
        ''' This Accounting uses the same Action string as the single-object Accounting in the other
        ''' clientI contracts, but a different parameter list. A matching Action does not make the
        ''' messages interchangeable. A proxy built on this contract must target a service that
        ''' expects these six arguments.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Accounting", ReplyAction:="http://tempuri.org/clientI/AccountingResponse")>  _
        Function Accounting(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Login__Secure", ReplyAction:="http://tempuri.org/clientI/Login__SecureResponse")>  _
        Function Login__Secure(ByVal lCode As String, ByVal cb() As Byte) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Active_Jobs", ReplyAction:="http://tempuri.org/clientI/Active_JobsResponse")>  _
        Function Active_Jobs(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Location_Settings", ReplyAction:="http://tempuri.org/clientI/Location_SettingsResponse")>  _
        Function Location_Settings(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Reporting", ReplyAction:="http://tempuri.org/clientI/ReportingResponse")>  _
        Function Reporting(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As Result_Details
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/clientI/Personnel", ReplyAction:="http://tempuri.org/clientI/PersonnelResponse")>  _
        Function Personnel(ByVal eCode As String, ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As Result_Details
    End Interface
End Namespace
