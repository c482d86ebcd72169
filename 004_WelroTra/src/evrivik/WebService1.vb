' Client proxy for a SOAP web service with three operations, each offered as a blocking call and
' as an event-based asynchronous call. Blocking calls pass their arguments in declared order to
' the base Invoke and cast the first returned object. Asynchronous calls hand the same array to
' InvokeAsync with a cached callback, and that callback turns the base completion data into a
' typed event. The constructor reads the endpoint from settings. The shadowed Url and
' UseDefaultCredentials share one flag, so default credentials switched on for a local endpoint
' are switched off again when the URL moves elsewhere, unless a caller set them directly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace evrivik
    
    ''' <summary>
    ''' The binding attribute ties every SOAP method below to one binding name and XML namespace,
    ''' and each method's action string is sent with its request. DebuggerStepThrough makes the
    ''' debugger step over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebService1Soap", [Namespace]:="http://soap.service.example/pserv/")>  _
    Public Class WebService1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous New call and reused for every later one; it routes
        ''' completion back to this instance's handler.
        ''' </summary>
        Private pulsar_SC_Scheduled_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazy, reused callback pattern for the Get operation.
        ''' </summary>
        Private pulsar_SC_Scheduled_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazy, reused callback pattern for the update operation.
        ''' </summary>
        Private SC__Update_Scheduled_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' While False, the Url setter may switch default credentials off. It becomes True once a
        ''' caller assigns UseDefaultCredentials or the constructor finds a non-local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The value is read from the TPop_evrivik_WebService1 setting. It goes through the
            ' shadowed setter while the flag is still False.
            Me.Url = My.MySettings.Default.TPop_evrivik_WebService1
            ' Default credentials are enabled only when the configured host is localhost (any
            ' case) on port 1024 or above, e.g. port 8080.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' The assignment above went through the shadowed setter, which set the flag True;
                ' resetting it leaves credentials under Url control, so a later move to a remote
                ' host drops them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Non-local endpoint: a True flag stops the Url setter from ever changing
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three must hold: the current URL is local, no caller chose credentials, and
                ' the new URL is not local. E.g. moving from localhost port 8080 to a remote host
                ' after default construction sets UseDefaultCredentials False; moving from port
                ' 8080 to 9090 on localhost leaves it True. A malformed value throws here before
                ' anything is assigned.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored only after the check, because the check reads the old value
                ' through MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any direct assignment, even of the current value, locks credentials against
                ' later Url changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event pulsar_SC_Scheduled_NewCompleted As pulsar_SC_Scheduled_NewCompletedEventHandler
        
        Public Event pulsar_SC_Scheduled_GetCompleted As pulsar_SC_Scheduled_GetCompletedEventHandler
        
        Public Event SC__Update_Scheduled_CallsCompleted As SC__Update_Scheduled_CallsCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.service.example/pserv/pulsar_SC_Scheduled_New", RequestNamespace:="http://soap.service.example/pserv/", ResponseNamespace:="http://soap.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_SC_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String) As Boolean
            ' The array order must match the operation's parameters. results(0) holds the return
            ' value. A SOAP fault or transport failure comes out of Invoke as an exception, not as
            ' a False result.
            Dim results() As Object = Me.Invoke("pulsar_SC_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub pulsar_SC_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String)
            ' Without user state, the completion event cannot tell concurrent calls apart, and
            ' CancelAsync has nothing specific to target.
            Me.pulsar_SC_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_SC_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String, ByVal userState As Object)
            ' Creating the delegate once avoids a new allocation per call; every call's completion
            ' comes back through this one callback.
            If (Me.pulsar_SC_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_SC_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_SC_Scheduled_NewOperationCompleted
            End If
            Me.InvokeAsync("pulsar_SC_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum}, Me.pulsar_SC_Scheduled_NewOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_SC_Scheduled_NewOperationCompleted(ByVal arg As Object)
            ' The Event-suffixed field is the event's hidden backing delegate; checking it skips
            ' building event args when nobody has subscribed.
            If (Not (Me.pulsar_SC_Scheduled_NewCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands the callback an InvokeCompletedEventArgs, so this cast matches
                ' what the base passes.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_SC_Scheduled_NewCompleted(Me, New pulsar_SC_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.service.example/pserv/pulsar_SC_Scheduled_Get", RequestNamespace:="http://soap.service.example/pserv/", ResponseNamespace:="http://soap.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_SC_Scheduled_Get(ByVal sBox As String, ByVal sCode As String) As String
            ' The service's string reply is results(0); a cast failure would surface as an
            ' exception here.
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
            ' Each call gets its own argument array, so later changes by the caller cannot alter a
            ' request already queued.
            Me.InvokeAsync("pulsar_SC_Scheduled_Get", New Object() {sBox, sCode}, Me.pulsar_SC_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_SC_Scheduled_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_SC_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_SC_Scheduled_GetCompleted(Me, New pulsar_SC_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.service.example/pserv/SC__Update_Scheduled_Calls", RequestNamespace:="http://soap.service.example/pserv/", ResponseNamespace:="http://soap.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SC__Update_Scheduled_Calls(ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            ' ID and P keep their Long and Integer types inside the array, so they are serialized
            ' with those XML types.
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
            Me.InvokeAsync("SC__Update_Scheduled_Calls", New Object() {sCode, ID, P, sValue}, Me.SC__Update_Scheduled_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSC__Update_Scheduled_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SC__Update_Scheduled_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SC__Update_Scheduled_CallsCompleted(Me, New SC__Update_Scheduled_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base, which cancels the pending call whose userState matches; the call
        ''' then completes with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Worked cases: localhost on port 8080 gives True; localhost on the default port 80 gives
        ''' False; another host on port 8080 gives False; Nothing gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a relative or malformed string, so callers
            ' must supply an absolute URL.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
