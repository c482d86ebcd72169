Option Strict On
Option Explicit On

Namespace com.towmagic.outbound
    
    ''' <summary>
    ''' A WCF client for a remote service with one operation, send_Data, which takes a key string,
    ''' an integer header and an object array and returns a string. IService1 is the contract.
    ''' IService1Channel adds the client-channel members to it. Service1Client's constructors pass
    ''' the endpoint details to ClientBase, and its send_Data forwards each call to the base
    ''' Channel.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.towmagic.outbound.IService1")>  _
    Public Interface IService1
        
        ''' <summary>
        ''' Action and ReplyAction must match the URIs the service expects for this operation, or
        ''' the request will not be dispatched.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/send_Data", ReplyAction:="http://tempuri.org/IService1/send_DataResponse")>  _
        Function send_Data(ByVal sKey As String, ByVal header As Integer, ByVal data() As Object) As String
    End Interface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface IService1Channel
        Inherits WelroTra.com.towmagic.outbound.IService1, System.ServiceModel.IClientChannel
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.towmagic.outbound.IService1)
        Implements WelroTra.com.towmagic.outbound.IService1
        
        ''' <summary>
        ''' Uses the endpoint configured for this contract in the application configuration.
        ''' </summary>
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
        
        ''' <summary>
        ''' Binding and address are supplied in code, so no configuration entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function send_Data(ByVal sKey As String, ByVal header As Integer, ByVal data() As Object) As String Implements WelroTra.com.towmagic.outbound.IService1.send_Data
            ' The service's reply string is returned unchanged.
            Return MyBase.Channel.send_Data(sKey, header, data)
        End Function
    End Class
End Namespace
