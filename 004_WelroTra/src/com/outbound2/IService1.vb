' Declares a WCF contract for sending packets in three shapes: a string to an Integer target, a
' string to a String target that returns raw bytes, and a string array to an Integer target. Each
' shape is paired with a Task-returning method that shares its Action, so a caller may block or
' await against the same operation. ConfigurationName ties the contract to its endpoint entry in
' the application configuration.
Namespace com.outbound2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.outbound2.IService1")>  _
    Public Interface IService1
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/send_Packet", ReplyAction:="http://tempuri.org/IService1/send_PacketResponse")>  _
        Function send_Packet(ByVal sKey As String, ByVal targetID As Integer, ByVal data As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/send_Packet", ReplyAction:="http://tempuri.org/IService1/send_PacketResponse")>  _
        Function send_PacketAsync(ByVal sKey As String, ByVal targetID As Integer, ByVal data As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' targetID is a String here rather than an Integer, and the reply is a Byte array the
        ''' caller must decode.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/send_Packet_Mobile", ReplyAction:="http://tempuri.org/IService1/send_Packet_MobileResponse")>  _
        Function send_Packet_Mobile(ByVal sKey As String, ByVal targetID As String, ByVal data As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/send_Packet_Mobile", ReplyAction:="http://tempuri.org/IService1/send_Packet_MobileResponse")>  _
        Function send_Packet_MobileAsync(ByVal sKey As String, ByVal targetID As String, ByVal data As String) As System.Threading.Tasks.Task(Of Byte())
        
        ''' <summary>
        ''' data travels as one serialized string array rather than a single string, while the reply
        ''' is still a string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/send_Packet_v2", ReplyAction:="http://tempuri.org/IService1/send_Packet_v2Response")>  _
        Function send_Packet_v2(ByVal sKey As String, ByVal targetID As Integer, ByVal data() As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/send_Packet_v2", ReplyAction:="http://tempuri.org/IService1/send_Packet_v2Response")>  _
        Function send_Packet_v2Async(ByVal sKey As String, ByVal targetID As Integer, ByVal data() As String) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
