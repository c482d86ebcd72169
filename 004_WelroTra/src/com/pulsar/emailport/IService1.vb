' Declares a WCF contract for sending email through a remote service. Email_Submit__Fire returns
' nothing, while Email_Test takes the same six arguments and returns a string. Each has a Task
' form that shares its Action, so both forms reach the same service operation.
Namespace com.pulsar.emailport
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.pulsar.emailport.IService1")>  _
    Public Interface IService1
        
        ''' <summary>
        ''' Declared as a Sub, yet the operation is request-reply because IsOneWay is not set. The
        ''' caller waits for the service and receives faults as exceptions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Email_Submit__Fire", ReplyAction:="http://tempuri.org/IService1/Email_Submit__FireResponse")>  _
        Sub Email_Submit__Fire(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
        
        ''' <summary>
        ''' The Task carries no value and completes once the service's reply arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Email_Submit__Fire", ReplyAction:="http://tempuri.org/IService1/Email_Submit__FireResponse")>  _
        Function Email_Submit__FireAsync(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Is_HTML is sent as a separate flag next to sBody, and the contract itself does nothing
        ''' to the body text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Email_Test", ReplyAction:="http://tempuri.org/IService1/Email_TestResponse")>  _
        Function Email_Test(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Email_Test", ReplyAction:="http://tempuri.org/IService1/Email_TestResponse")>  _
        Function Email_TestAsync(ByVal code As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
