Option Strict On
Option Explicit On

Namespace com.outbound2
    
    ''' <summary>
    ''' This interface pairs IService1 with IClientChannel, so a factory-built channel can be called
    ''' and also closed or aborted through one reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface IService1Channel
        Inherits WelroTra.com.outbound2.IService1, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' Each call on Service1Client passes its arguments straight to MyBase.Channel and returns the
    ''' service's reply unchanged. Which endpoint is used is fixed when the constructor runs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.outbound2.IService1)
        Implements WelroTra.com.outbound2.IService1
        
        ''' <summary>
        ''' The default form reads the single configured endpoint for IService1. ClientBase throws
        ''' when there are none or several.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress overrides only the address of the named configured endpoint; the binding
        ''' still comes from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This overload needs no configuration, because the binding and address are built by the
        ''' caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' send_Packet takes targetID as an Integer and returns the service's String reply.
        ''' </summary>
        Public Function send_Packet(ByVal sKey As String, ByVal targetID As Integer, ByVal data As String) As String Implements WelroTra.com.outbound2.IService1.send_Packet
            Return MyBase.Channel.send_Packet(sKey, targetID, data)
        End Function
        
        ''' <summary>
        ''' The async form returns at once with a Task(Of String). Exceptions from the call appear
        ''' when that Task is awaited.
        ''' </summary>
        Public Function send_PacketAsync(ByVal sKey As String, ByVal targetID As Integer, ByVal data As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.outbound2.IService1.send_PacketAsync
            Return MyBase.Channel.send_PacketAsync(sKey, targetID, data)
        End Function
        
        ''' <summary>
        ''' send_Packet_Mobile differs from send_Packet in two ways: targetID is a String rather
        ''' than an Integer, and the reply is a Byte array rather than a String.
        ''' </summary>
        Public Function send_Packet_Mobile(ByVal sKey As String, ByVal targetID As String, ByVal data As String) As Byte() Implements WelroTra.com.outbound2.IService1.send_Packet_Mobile
            Return MyBase.Channel.send_Packet_Mobile(sKey, targetID, data)
        End Function
        
        ''' <summary>
        ''' The Task(Of Byte()) completes with the same bytes the synchronous send_Packet_Mobile
        ''' would return.
        ''' </summary>
        Public Function send_Packet_MobileAsync(ByVal sKey As String, ByVal targetID As String, ByVal data As String) As System.Threading.Tasks.Task(Of Byte()) Implements WelroTra.com.outbound2.IService1.send_Packet_MobileAsync
            Return MyBase.Channel.send_Packet_MobileAsync(sKey, targetID, data)
        End Function
        
        ''' <summary>
        ''' send_Packet_v2 sends data as a String array in one message. The array is passed as
        ''' given, so Nothing or empty arrays go to the service unchecked.
        ''' </summary>
        Public Function send_Packet_v2(ByVal sKey As String, ByVal targetID As Integer, ByVal data() As String) As String Implements WelroTra.com.outbound2.IService1.send_Packet_v2
            Return MyBase.Channel.send_Packet_v2(sKey, targetID, data)
        End Function
        
        ''' <summary>
        ''' Async form of send_Packet_v2; its result becomes available when the reply arrives.
        ''' </summary>
        Public Function send_Packet_v2Async(ByVal sKey As String, ByVal targetID As Integer, ByVal data() As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.outbound2.IService1.send_Packet_v2Async
            Return MyBase.Channel.send_Packet_v2Async(sKey, targetID, data)
        End Function
    End Class
End Namespace
