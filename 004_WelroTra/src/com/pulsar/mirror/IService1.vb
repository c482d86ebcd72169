' Declares a WCF contract with four operations, each paired with an Async twin that shares its
' Action, so both members map to one service operation. GetData turns an Integer into a String,
' and GetDataUsingDataContract sends a CompositeType and receives one back. PokePoke and Exec both
' pass an id string. Exec also sends an Integer header together with Long, Guid and String arrays.
Namespace com.pulsar.mirror
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.mirror.IService1")>  _
    Public Interface IService1
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetData", ReplyAction:="http://tempuri.org/IService1/GetDataResponse")>  _
        Function GetData(ByVal value As Integer) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetData", ReplyAction:="http://tempuri.org/IService1/GetDataResponse")>  _
        Function GetDataAsync(ByVal value As Integer) As System.Threading.Tasks.Task(Of String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataUsingDataContract", ReplyAction:="http://tempuri.org/IService1/GetDataUsingDataContractResponse")>  _
        Function GetDataUsingDataContract(ByVal composite As CompositeType) As CompositeType
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataUsingDataContract", ReplyAction:="http://tempuri.org/IService1/GetDataUsingDataContractResponse")>  _
        Function GetDataUsingDataContractAsync(ByVal composite As CompositeType) As System.Threading.Tasks.Task(Of CompositeType)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/PokePoke", ReplyAction:="http://tempuri.org/IService1/PokePokeResponse")>  _
        Function PokePoke(ByVal id As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/PokePoke", ReplyAction:="http://tempuri.org/IService1/PokePokeResponse")>  _
        Function PokePokeAsync(ByVal id As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Exec orders its arrays Long, Guid, String, whereas the Submit operations in the clientI
        ''' contracts order them String, Long, Guid. Code that builds either call must follow that
        ''' signature's own order. The String reply is the only result Exec returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Exec", ReplyAction:="http://tempuri.org/IService1/ExecResponse")>  _
        Function Exec(ByVal id As String, ByVal header As Integer, ByVal l() As Long, ByVal g() As System.Guid, ByVal s() As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Exec", ReplyAction:="http://tempuri.org/IService1/ExecResponse")>  _
        Function ExecAsync(ByVal id As String, ByVal header As Integer, ByVal l() As Long, ByVal g() As System.Guid, ByVal s() As String) As System.Threading.Tasks.Task(Of String)
    End Interface
End Namespace
