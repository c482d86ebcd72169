Option Strict On
Option Explicit On

Namespace com.sms
    
    ''' <summary>
    ''' ConfigurationName is the contract name that a client endpoint's contract setting in
    ''' configuration must carry, whatever the .NET namespace of this interface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.sms.IService1")>  _
    Public Interface IService1
        
        ''' <summary>
        ''' Action and ReplyAction identify the operation in message headers. Renaming the method
        ''' does not change which operation the service runs; changing these strings does.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Send_Tracking_Email", ReplyAction:="http://tempuri.org/IService1/Send_Tracking_EmailResponse")>  _
        Function Send_Tracking_Email(ByVal sKey As String, ByVal pid As String, ByVal lid As Long, ByVal callback As String, ByVal email As String) As String
        
        ''' <summary>
        ''' Takes the same leading four parameters as Send_Tracking_Email, without the email
        ''' argument, and is dispatched by its own Action string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Lookup_Number", ReplyAction:="http://tempuri.org/IService1/Lookup_NumberResponse")>  _
        Function Lookup_Number(ByVal sKey As String, ByVal pid As String, ByVal lid As Long, ByVal callback As String) As String
    End Interface
    
    ''' <summary>
    ''' Contract plus IClientChannel, so one factory-made reference covers both the calls and
    ''' closing or aborting the channel.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface IService1Channel
        Inherits WelroTra.com.sms.IService1, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' Both operations are synchronous forwards to ClientBase.Channel. A communication failure
    ''' leaves the proxy faulted, so further calls on it fail.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.sms.IService1)
        Implements WelroTra.com.sms.IService1
        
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
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Arguments are sent in the order declared. The method blocks until the string reply
        ''' arrives or the send timeout expires.
        ''' </summary>
        Public Function Send_Tracking_Email(ByVal sKey As String, ByVal pid As String, ByVal lid As Long, ByVal callback As String, ByVal email As String) As String Implements WelroTra.com.sms.IService1.Send_Tracking_Email
            Return MyBase.Channel.Send_Tracking_Email(sKey, pid, lid, callback, email)
        End Function
        
        Public Function Lookup_Number(ByVal sKey As String, ByVal pid As String, ByVal lid As Long, ByVal callback As String) As String Implements WelroTra.com.sms.IService1.Lookup_Number
            ' Returns the service's string as received; a fault from the service is thrown as a
            ' FaultException.
            Return MyBase.Channel.Lookup_Number(sKey, pid, lid, callback)
        End Function
    End Class
End Namespace
