' Declares a WCF contract with one send_Packet operation, offered both as a blocking call and as a
' Task, that sends a keyed string payload to an Integer target and returns a string reply.
Namespace com.outbound
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.outbound.IService")>  _
    Public Interface IService
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService/send_Packet", ReplyAction:="http://tempuri.org/IService/send_PacketResponse")>  _
        Function send_Packet(ByVal sKey As String, ByVal targetID As Integer, ByVal data As String) As String
        
        ''' <summary>
        ''' Shares send_Packet's Action, so both forms reach the same service operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService/send_Packet", ReplyAction:="http://tempuri.org/IService/send_PacketResponse")>  _
        Function send_PacketAsync(ByVal sKey As String, ByVal targetID As Integer, ByVal data As String) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
