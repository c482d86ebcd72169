' Declares a one-operation WCF contract whose Send_Data sends a Guid token with a Submit_Details
' and returns a Result_Details. It shares its Action string, but not its signature, with Send_Data
' in com.cynelix.connect.
Namespace com.pulsar.reporting
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.reporting.IService1")>  _
    Public Interface IService1
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Send_Data", ReplyAction:="http://tempuri.org/IService1/Send_DataResponse")>  _
        Function Send_Data(ByVal Token As System.Guid, ByVal x As Submit_Details) As Result_Details
    End Interface
End Namespace
