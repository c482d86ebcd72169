' Declares three service client proxies over ClientBase, and every operation forwards its
' arguments unchanged to MyBase.Channel and returns the channel's result. None of them validates
' or transforms data here, so faults, timeouts and serialization come from the channel and its
' binding. The five constructors in each proxy choose where endpoint settings come from: the
' default configured endpoint, a named one, a named one with its address overridden, or a binding
' and address built in code. The proxy in the test namespace adds Task-based forms and two extra
' operations, and the third proxy has a synchronous and Task-based pair for each of its two
' operations. After a communication fault a ClientBase channel stays Faulted and later calls
' throw, so callers must abort that instance and create a new one.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace com.digital.torsarix.outbound
    
    ''' <summary>
    ''' Synchronous calls only: each one blocks the calling thread until the service replies or the
    ''' binding's timeout expires. The channel is opened automatically on the first call.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class IoboundClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.digital.torsarix.outbound.Iobound)
        Implements WelroTra.com.digital.torsarix.outbound.Iobound
        
        ''' <summary>
        ''' Reads the client endpoint for this contract from configuration; construction throws
        ''' InvalidOperationException if the configuration has none for it, or more than one with
        ''' nothing to pick between them.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name selects one client endpoint element, which allows several configured endpoints
        ''' for the same contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviours of the named endpoint but sends to this address
        ''' instead, and the string must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses only what is passed in and reads no endpoint from configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Returns nothing, so the caller learns of failure only through an exception thrown by the
        ''' channel.
        ''' </summary>
        Public Sub DoWork(ByVal cid As String) Implements WelroTra.com.digital.torsarix.outbound.Iobound.DoWork
            MyBase.Channel.DoWork(cid)
        End Sub
        
        ''' <summary>
        ''' The two flags are passed straight through and are not interpreted on this side.
        ''' </summary>
        Public Sub Submit_Action(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_Action
            MyBase.Channel.Submit_Action(packet, is_GPS, is_Test)
        End Sub
        
        ''' <summary>
        ''' Latitude and longitude go out as given, with no range check here, and eta is an Integer,
        ''' unlike Submit_RET, where eta is a String.
        ''' </summary>
        Public Sub Submit_GPS(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_GPS
            MyBase.Channel.Submit_GPS(senttime, eventtype, eventtime, authorizationnumber, lat, lon, eta)
        End Sub
        
        ''' <summary>
        ''' Takes the same parameters as Submit_Action but calls a separate service operation, so
        ''' switching between them changes which operation the service runs.
        ''' </summary>
        Public Sub Submit_Action__GPS(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_Action__GPS
            MyBase.Channel.Submit_Action__GPS(packet, is_GPS, is_Test)
        End Sub
        
        ''' <summary>
        ''' Returns the service's Boolean unchanged, and a transport failure throws instead of
        ''' returning False.
        ''' </summary>
        Public Function Submit_LOG(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal toggle As Boolean) As Boolean Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_LOG
            Return MyBase.Channel.Submit_LOG(vendor_ID, is_Test, toggle)
        End Function
        
        ''' <summary>
        ''' Arguments go by position, so swapping two string parameters here compiles cleanly but
        ''' sends the values to the wrong service fields.
        ''' </summary>
        Public Function Submit_RET(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal respID As String, ByVal jobId As String, ByVal user As String, ByVal responce As String, ByVal eta As String) As Boolean Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_RET
            Return MyBase.Channel.Submit_RET(vendor_ID, is_Test, respID, jobId, user, responce, eta)
        End Function
    End Class
End Namespace


Namespace com.digital.torsarix.test.outbound
    
    ''' <summary>
    ''' Proxy for the test outbound contract. It shares its class name with the live proxy in
    ''' another namespace, so callers must qualify it to be sure which service they reach. Besides
    ''' the live operations, it offers Task-based variants, Submit_GPS_v2 and Submit_Lanmenix_NewJob.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class IoboundClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.digital.torsarix.test.outbound.Iobound)
        Implements WelroTra.com.digital.torsarix.test.outbound.Iobound
        
        ''' <summary>
        ''' Same constructor set as the live proxy; whether a call reaches the test or live service
        ''' depends only on which class is built and which endpoint it is given.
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
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Sub DoWork(ByVal cid As String) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.DoWork
            MyBase.Channel.DoWork(cid)
        End Sub
        
        ''' <summary>
        ''' Returns the channel's Task without awaiting it, so a service fault shows up when the
        ''' caller awaits the Task.
        ''' </summary>
        Public Function DoWorkAsync(ByVal cid As String) As System.Threading.Tasks.Task Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.DoWorkAsync
            Return MyBase.Channel.DoWorkAsync(cid)
        End Function
        
        Public Sub Submit_Action(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_Action
            MyBase.Channel.Submit_Action(packet, is_GPS, is_Test)
        End Sub
        
        ''' <summary>
        ''' Each Async form here calls the same service operation as its synchronous twin and
        ''' differs only in not blocking the caller.
        ''' </summary>
        Public Function Submit_ActionAsync(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) As System.Threading.Tasks.Task Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_ActionAsync
            Return MyBase.Channel.Submit_ActionAsync(packet, is_GPS, is_Test)
        End Function
        
        Public Sub Submit_GPS(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_GPS
            MyBase.Channel.Submit_GPS(senttime, eventtype, eventtime, authorizationnumber, lat, lon, eta)
        End Sub
        
        Public Function Submit_GPSAsync(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) As System.Threading.Tasks.Task Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_GPSAsync
            Return MyBase.Channel.Submit_GPSAsync(senttime, eventtype, eventtime, authorizationnumber, lat, lon, eta)
        End Function
        
        Public Sub Submit_Action__GPS(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_Action__GPS
            MyBase.Channel.Submit_Action__GPS(packet, is_GPS, is_Test)
        End Sub
        
        Public Function Submit_Action__GPSAsync(ByVal packet As String, ByVal is_GPS As Boolean, ByVal is_Test As Boolean) As System.Threading.Tasks.Task Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_Action__GPSAsync
            Return MyBase.Channel.Submit_Action__GPSAsync(packet, is_GPS, is_Test)
        End Function
        
        Public Function Submit_LOG(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal toggle As Boolean) As Boolean Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_LOG
            Return MyBase.Channel.Submit_LOG(vendor_ID, is_Test, toggle)
        End Function
        
        ''' <summary>
        ''' The Boolean result is available only once the Task completes.
        ''' </summary>
        Public Function Submit_LOGAsync(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal toggle As Boolean) As System.Threading.Tasks.Task(Of Boolean) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_LOGAsync
            Return MyBase.Channel.Submit_LOGAsync(vendor_ID, is_Test, toggle)
        End Function
        
        Public Function Submit_RET(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal respID As String, ByVal jobId As String, ByVal user As String, ByVal responce As String, ByVal eta As String) As Boolean Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_RET
            Return MyBase.Channel.Submit_RET(vendor_ID, is_Test, respID, jobId, user, responce, eta)
        End Function
        
        Public Function Submit_RETAsync(ByVal vendor_ID As String, ByVal is_Test As Boolean, ByVal respID As String, ByVal jobId As String, ByVal user As String, ByVal responce As String, ByVal eta As String) As System.Threading.Tasks.Task(Of Boolean) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_RETAsync
            Return MyBase.Channel.Submit_RETAsync(vendor_ID, is_Test, respID, jobId, user, responce, eta)
        End Function
        
        ''' <summary>
        ''' Takes the same inputs as Submit_GPS but returns the service's string reply, so a caller
        ''' moving to it can inspect a result where Submit_GPS gives none.
        ''' </summary>
        Public Function Submit_GPS_v2(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) As String Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_GPS_v2
            Return MyBase.Channel.Submit_GPS_v2(senttime, eventtype, eventtime, authorizationnumber, lat, lon, eta)
        End Function
        
        Public Function Submit_GPS_v2Async(ByVal senttime As String, ByVal eventtype As String, ByVal eventtime As String, ByVal authorizationnumber As String, ByVal lat As Decimal, ByVal lon As Decimal, ByVal eta As Integer) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_GPS_v2Async
            Return MyBase.Channel.Submit_GPS_v2Async(senttime, eventtype, eventtime, authorizationnumber, lat, lon, eta)
        End Function
        
        ''' <summary>
        ''' Same jid and jdata parameters and string result as Submit_Lanmenix on the third proxy,
        ''' but sent through this proxy's endpoint.
        ''' </summary>
        Public Function Submit_Lanmenix_NewJob(ByVal jid As String, ByVal jdata As String) As String Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_Lanmenix_NewJob
            Return MyBase.Channel.Submit_Lanmenix_NewJob(jid, jdata)
        End Function
        
        Public Function Submit_Lanmenix_NewJobAsync(ByVal jid As String, ByVal jdata As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.digital.torsarix.test.outbound.Iobound.Submit_Lanmenix_NewJobAsync
            Return MyBase.Channel.Submit_Lanmenix_NewJobAsync(jid, jdata)
        End Function
    End Class
End Namespace


Namespace com.lanmenix.outbound
    
    ''' <summary>
    ''' Proxy for the lanmenix outbound contract, with a synchronous and a Task-based form of each
    ''' call.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class oboundiClient
        Inherits System.ServiceModel.ClientBase(Of WelroTra.com.lanmenix.outbound.oboundi)
        Implements WelroTra.com.lanmenix.outbound.oboundi
        
        ''' <summary>
        ''' These constructors bind to the endpoint set for its own contract, separate from the two
        ''' proxies above.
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
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Sends the job identifier and data as two strings and returns the service's string reply
        ''' unchanged.
        ''' </summary>
        Public Function Submit_Lanmenix(ByVal jid As String, ByVal jdata As String) As String Implements WelroTra.com.lanmenix.outbound.oboundi.Submit_Lanmenix
            Return MyBase.Channel.Submit_Lanmenix(jid, jdata)
        End Function
        
        Public Function Submit_LanmenixAsync(ByVal jid As String, ByVal jdata As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.lanmenix.outbound.oboundi.Submit_LanmenixAsync
            Return MyBase.Channel.Submit_LanmenixAsync(jid, jdata)
        End Function
        
        ''' <summary>
        ''' The jdata array is handed to the channel as a single argument and serialized during the
        ''' call, so changes made to it after the call returns are not sent.
        ''' </summary>
        Public Function Submit_Request(ByVal jid As String, ByVal header As Integer, ByVal jdata() As String) As String Implements WelroTra.com.lanmenix.outbound.oboundi.Submit_Request
            Return MyBase.Channel.Submit_Request(jid, header, jdata)
        End Function
        
        ''' <summary>
        ''' Serializes the array when the request is sent, so the caller should leave jdata
        ''' unchanged until the Task completes.
        ''' </summary>
        Public Function Submit_RequestAsync(ByVal jid As String, ByVal header As Integer, ByVal jdata() As String) As System.Threading.Tasks.Task(Of String) Implements WelroTra.com.lanmenix.outbound.oboundi.Submit_RequestAsync
            Return MyBase.Channel.Submit_RequestAsync(jid, header, jdata)
        End Function
    End Class
End Namespace
