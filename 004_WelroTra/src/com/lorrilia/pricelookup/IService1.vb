' Declares a WCF contract for loading reference lists and pricing from a remote service. Every
' operation returns a Byte array that callers must decode themselves. None has a Task form, so
' each call blocks until the service replies or faults.
Namespace com.lorrilia.pricelookup
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.lorrilia.pricelookup.IService1")>  _
    Public Interface IService1
        
        ''' <summary>
        ''' code_id and the three Integer vehicle fields go out as plain values, and the contract
        ''' gives the reply bytes no structure.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Price_This", ReplyAction:="http://tempuri.org/IService1/Price_ThisResponse")>  _
        Function Price_This(ByVal code_id As Long, ByVal VMake As Integer, ByVal VModel As Integer, ByVal VYear As Integer) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Makes__Load", ReplyAction:="http://tempuri.org/IService1/Makes__LoadResponse")>  _
        Function Makes__Load(ByVal sCode As String) As Byte()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Models__Load", ReplyAction:="http://tempuri.org/IService1/Models__LoadResponse")>  _
        Function Models__Load(ByVal sCode As String) As Byte()
        
        ''' <summary>
        ''' Unlike the other loaders, this one sends a Long lID alongside sCode.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/PricingProfiles__Load", ReplyAction:="http://tempuri.org/IService1/PricingProfiles__LoadResponse")>  _
        Function PricingProfiles__Load(ByVal sCode As String, ByVal lID As Long) As Byte()
    End Interface
    
End Namespace
