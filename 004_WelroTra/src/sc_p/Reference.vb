' Client proxy for the same SOAP service under a second namespace, along with typed completion
' arguments for its three operations. Each operation has a blocking form that returns the first
' element of the Invoke result array. Each also has an asynchronous form that queues the call
' through InvokeAsync and later raises an event whose args wrap the base result array, error,
' cancellation flag and user state. Reading Result on those args rethrows a stored error or
' cancellation before the array is touched. The endpoint comes from settings, and the Url and
' UseDefaultCredentials overrides keep default credentials tied to a local endpoint unless a
' caller sets them directly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace sc_p
    
    ''' <summary>
    ''' The binding attribute gives every SOAP method in the class one binding name and XML
    ''' namespace; DebuggerStepThrough lets the debugger step over its members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebService1Soap", [Namespace]:="http://soap.service.example/pserv/")>  _
    Public Class WebService1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Filled in lazily by the first asynchronous New call, then shared by all later calls on
        ''' this instance.
        ''' </summary>
        Private pulsar_SC_Scheduled_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created completion callback for the Get operation.
        ''' </summary>
        Private pulsar_SC_Scheduled_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created completion callback for the update operation.
        ''' </summary>
        Private SC__Update_Scheduled_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Decides whether a Url change may reset credentials. False only while credentials were
        ''' switched on automatically for a local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The setting is assigned through the shadowed Url setter. The setter's first check
            ' tests the existing base URL, so default credentials are switched off only if that
            ' URL is already local.
            Me.Url = My.MySettings.Default.TPop_sc_p_WebService1
            ' Example: a host named LOCALHOST with port 5000 counts as local, so default
            ' credentials are switched on; the same host on port 80 does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The shadowed setter above set the flag True; clearing it again lets a later Url
                ' change undo the automatic credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint the flag is set at once, so Url changes never alter
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are reset only when leaving a local endpoint whose credentials were
                ' set automatically for a non-local one. Moving from a local URL to another local
                ' URL, or after any explicit UseDefaultCredentials assignment, leaves them as they
                ' are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned last, because the condition above must see the old URL.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Marking the choice as explicit means later Url changes never reset it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event pulsar_SC_Scheduled_NewCompleted As pulsar_SC_Scheduled_NewCompletedEventHandler
        
        Public Event pulsar_SC_Scheduled_GetCompleted As pulsar_SC_Scheduled_GetCompletedEventHandler
        
        Public Event SC__Update_Scheduled_CallsCompleted As SC__Update_Scheduled_CallsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.service.example/pserv/pulsar_SC_Scheduled_New", RequestNamespace:="http://soap.service.example/pserv/", ResponseNamespace:="http://soap.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_SC_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String) As Boolean
            ' The order of the array must match the order of the service parameters; the first
            ' element of the reply is the Boolean result, and faults arrive as exceptions from
            ' Invoke.
            Dim results() As Object = Me.Invoke("pulsar_SC_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub pulsar_SC_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String)
            ' Nothing as user state: the completion args then carry no value to tell this call
            ' from others.
            Me.pulsar_SC_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_SC_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String, ByVal userState As Object)
            ' Built once, so all asynchronous New calls on this instance share one completion
            ' callback.
            If (Me.pulsar_SC_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_SC_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_SC_Scheduled_NewOperationCompleted
            End If
            Me.InvokeAsync("pulsar_SC_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum}, Me.pulsar_SC_Scheduled_NewOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_SC_Scheduled_NewOperationCompleted(ByVal arg As Object)
            ' Testing the event's backing field means no args object is created when no handler is
            ' attached.
            If (Not (Me.pulsar_SC_Scheduled_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is passed on unread; only Result on the typed args casts
                ' it, after error checks.
                RaiseEvent pulsar_SC_Scheduled_NewCompleted(Me, New pulsar_SC_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.service.example/pserv/pulsar_SC_Scheduled_Get", RequestNamespace:="http://soap.service.example/pserv/", ResponseNamespace:="http://soap.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_SC_Scheduled_Get(ByVal sBox As String, ByVal sCode As String) As String
            ' results(0) is the string reply, cast under Option Strict Off.
            Dim results() As Object = Me.Invoke("pulsar_SC_Scheduled_Get", New Object() {sBox, sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pulsar_SC_Scheduled_GetAsync(ByVal sBox As String, ByVal sCode As String)
            Me.pulsar_SC_Scheduled_GetAsync(sBox, sCode, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_SC_Scheduled_GetAsync(ByVal sBox As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_SC_Scheduled_GetOperationCompleted Is Nothing) Then
                Me.pulsar_SC_Scheduled_GetOperationCompleted = AddressOf Me.Onpulsar_SC_Scheduled_GetOperationCompleted
            End If
            ' The base queues the request and later posts completion to the cached callback with
            ' the given userState.
            Me.InvokeAsync("pulsar_SC_Scheduled_Get", New Object() {sBox, sCode}, Me.pulsar_SC_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_SC_Scheduled_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_SC_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied through, so handlers must check them
                ' before reading Result.
                RaiseEvent pulsar_SC_Scheduled_GetCompleted(Me, New pulsar_SC_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.service.example/pserv/SC__Update_Scheduled_Calls", RequestNamespace:="http://soap.service.example/pserv/", ResponseNamespace:="http://soap.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SC__Update_Scheduled_Calls(ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            ' The reply's first element is cast to Boolean; ID and P travel with their Long and
            ' Integer types.
            Dim results() As Object = Me.Invoke("SC__Update_Scheduled_Calls", New Object() {sCode, ID, P, sValue})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SC__Update_Scheduled_CallsAsync(ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String)
            Me.SC__Update_Scheduled_CallsAsync(sCode, ID, P, sValue, Nothing)
        End Sub
        
        Public Overloads Sub SC__Update_Scheduled_CallsAsync(ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String, ByVal userState As Object)
            If (Me.SC__Update_Scheduled_CallsOperationCompleted Is Nothing) Then
                Me.SC__Update_Scheduled_CallsOperationCompleted = AddressOf Me.OnSC__Update_Scheduled_CallsOperationCompleted
            End If
            ' The same userState comes back on the completion event and can be passed to
            ' CancelAsync.
            Me.InvokeAsync("SC__Update_Scheduled_Calls", New Object() {sCode, ID, P, sValue}, Me.SC__Update_Scheduled_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSC__Update_Scheduled_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SC__Update_Scheduled_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the base results so that handlers get a Boolean Result
                ' property.
                RaiseEvent SC__Update_Scheduled_CallsCompleted(Me, New SC__Update_Scheduled_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Only the pending call registered with a matching userState is cancelled; its
            ' completion reports Cancelled as True.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty input is treated as non-local without building a Uri.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes this constructor throw UriFormatException,
            ' which propagates out of the Url setter or constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Ports below 1024 do not count, so localhost on port 80 or 443 is not local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion arguments for the asynchronous New call, built by the proxy's completion handler
    ''' from the base results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pulsar_SC_Scheduled_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Base result array; element 0 is the operation's return value. It may be unusable when
        ''' the call failed or was cancelled.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, cancellation and user state are kept by the base class so
            ' RaiseExceptionIfNecessary can check them.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws first if the call failed or was cancelled, so the array is read only
                ' after a successful call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the asynchronous Get call, exposing the string reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pulsar_SC_Scheduled_GetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the string reply once the call has succeeded.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A stored error or cancellation is rethrown here, so the cast below runs only
                ' after success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the asynchronous update call, exposing its Boolean reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SC__Update_Scheduled_CallsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the Boolean reply of the update operation.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Raises the stored error or a cancellation exception before the results array is
                ' read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
