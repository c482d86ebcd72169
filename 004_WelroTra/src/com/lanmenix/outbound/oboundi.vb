' Declares a WCF service contract that a client proxy or channel factory uses to send job data to
' a remote service and get a string reply. Each operation appears twice, as a blocking method and
' as a Task-returning method that share one Action and ReplyAction. Because they share them, both
' forms reach the same service operation and the caller picks whichever suits its thread.
Namespace com.lanmenix.outbound
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="com.lanmenix.outbound.oboundi")>  _
    Public Interface oboundi
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/oboundi/Submit_Lanmenix", ReplyAction:="http://tempuri.org/oboundi/Submit_LanmenixResponse")>  _
        Function Submit_Lanmenix(ByVal jid As String, ByVal jdata As String) As String
        
        ''' <summary>
        ''' Uses the same Action as Submit_Lanmenix. The Task completes with the reply string, or
        ''' faults with the communication error, instead of blocking the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/oboundi/Submit_Lanmenix", ReplyAction:="http://tempuri.org/oboundi/Submit_LanmenixResponse")>  _
        Function Submit_LanmenixAsync(ByVal jid As String, ByVal jdata As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Unlike Submit_Lanmenix, this adds an Integer header and sends jdata as an array rather than
        ''' a single String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/oboundi/Submit_Request", ReplyAction:="http://tempuri.org/oboundi/Submit_RequestResponse")>  _
        Function Submit_Request(ByVal jid As String, ByVal header As Integer, ByVal jdata() As String) As String
        
        ''' <summary>
        ''' Shares Submit_Request's Action, so WCF treats the pair as one operation and awaiting the
        ''' Task yields the string Submit_Request would return.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/oboundi/Submit_Request", ReplyAction:="http://tempuri.org/oboundi/Submit_RequestResponse")>  _
        Function Submit_RequestAsync(ByVal jid As String, ByVal header As Integer, ByVal jdata() As String) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
