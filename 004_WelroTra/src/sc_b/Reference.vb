' Wraps three remote SOAP operations in a client class whose base, SoapHttpClientProtocol,
' serializes arguments and posts them to an endpoint address read from application settings. Each
' operation has a blocking form that calls Invoke and casts the first element of the returned
' array. Its two asynchronous overloads go through InvokeAsync to a private completion handler,
' which wraps the base completion data in a per-operation event-args class and raises the matching
' event. Reading Result on those event args rethrows any error or cancellation before casting. The
' Url and UseDefaultCredentials properties share a flag that decides whether credentials turned on
' for a local-host endpoint are turned off when the address moves elsewhere.
Namespace sc_b
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebService1Soap", [Namespace]:="http://wser.telsania.com/pserv/")>  _
    Public Class WebService1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion delegate is created on the first asynchronous call of its operation and
        ''' reused afterwards, so each handler is bound only once per instance.
        ''' </summary>
        Private pulsar_SC_Scheduled_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pulsar_SC_Scheduled_GetOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SC__Update_Scheduled_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller assigned UseDefaultCredentials, or when the endpoint was not local at
        ''' construction. While it is false, the Url setter may switch default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Every new instance starts from the address in application settings, so changing that
            ' setting moves all later instances to another endpoint.
            Me.Url = My.MySettings.Default.TPop_sc_b_WebService1
            ' A localhost endpoint on port 1024 or higher gets the current Windows credentials
            ' automatically. The flag stays false so this choice counts as implicit and can later
            ' be undone by the Url setter.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are cleared only when the old address was local, no caller set them
                ' explicitly, and the new address is not local. For example, moving from localhost
                ' port 8080 to a remote host drops them, while moving from localhost port 8080 to
                ' localhost port 9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit-choice flag is not set by
                    ' this implicit change.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads the old address from the base, so the new value has to be
                ' stored only after it.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, marks the choice as the caller's and
                ' stops the Url setter from changing it later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event pulsar_SC_Scheduled_NewCompleted As pulsar_SC_Scheduled_NewCompletedEventHandler
        
        '''<remarks/>
        Public Event pulsar_SC_Scheduled_GetCompleted As pulsar_SC_Scheduled_GetCompletedEventHandler
        
        '''<remarks/>
        Public Event SC__Update_Scheduled_CallsCompleted As SC__Update_Scheduled_CallsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_SC_Scheduled_New", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_SC_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String) As Boolean
            ' Invoke blocks until the reply arrives and sends the eight arguments in this array
            ' order. A SOAP fault or transport failure surfaces here as an exception.
            Dim results() As Object = Me.Invoke("pulsar_SC_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum})
            ' The reply's return value is the only element used, at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_SC_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String)
            Me.pulsar_SC_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_SC_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal sName As String, ByVal sNotes As String, ByVal sTask As String, ByVal sNum As String, ByVal userState As Object)
            ' Binding the handler here rather than in the constructor means instances that never
            ' call asynchronously never create it.
            If (Me.pulsar_SC_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_SC_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_SC_Scheduled_NewOperationCompleted
            End If
            ' InvokeAsync returns at once. The handler runs later through the synchronization
            ' context captured at this call, so in a forms application it runs on the calling UI
            ' thread.
            Me.InvokeAsync("pulsar_SC_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled, sName, sNotes, sTask, sNum}, Me.pulsar_SC_Scheduled_NewOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_SC_Scheduled_NewOperationCompleted(ByVal arg As Object)
            ' With no subscribers the completion, including any error it carries, is simply
            ' dropped.
            If (Not (Me.pulsar_SC_Scheduled_NewCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs to this callback, so the
                ' cast holds for calls started through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_SC_Scheduled_NewCompleted(Me, New pulsar_SC_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_SC_Scheduled_Get", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_SC_Scheduled_Get(ByVal sBox As String, ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("pulsar_SC_Scheduled_Get", New Object() {sBox, sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_SC_Scheduled_GetAsync(ByVal sBox As String, ByVal sCode As String)
            Me.pulsar_SC_Scheduled_GetAsync(sBox, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_SC_Scheduled_GetAsync(ByVal sBox As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_SC_Scheduled_GetOperationCompleted Is Nothing) Then
                Me.pulsar_SC_Scheduled_GetOperationCompleted = AddressOf Me.Onpulsar_SC_Scheduled_GetOperationCompleted
            End If
            ' The user state passed here comes back unchanged in the event args and is also the
            ' key that CancelAsync uses.
            Me.InvokeAsync("pulsar_SC_Scheduled_Get", New Object() {sBox, sCode}, Me.pulsar_SC_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_SC_Scheduled_GetOperationCompleted(ByVal arg As Object)
            ' Same rule as the other handlers: nothing is raised or thrown when no one listens.
            If (Not (Me.pulsar_SC_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_SC_Scheduled_GetCompleted(Me, New pulsar_SC_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/SC__Update_Scheduled_Calls", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SC__Update_Scheduled_Calls(ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            ' Arguments are serialized in this order under the parameter names of the method
            ' signature, so reordering the parameters changes the request.
            Dim results() As Object = Me.Invoke("SC__Update_Scheduled_Calls", New Object() {sCode, ID, P, sValue})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SC__Update_Scheduled_CallsAsync(ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String)
            Me.SC__Update_Scheduled_CallsAsync(sCode, ID, P, sValue, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SC__Update_Scheduled_CallsAsync(ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String, ByVal userState As Object)
            If (Me.SC__Update_Scheduled_CallsOperationCompleted Is Nothing) Then
                Me.SC__Update_Scheduled_CallsOperationCompleted = AddressOf Me.OnSC__Update_Scheduled_CallsOperationCompleted
            End If
            ' Same completion pattern as the other two operations, with a separate delegate field
            ' and event.
            Me.InvokeAsync("SC__Update_Scheduled_Calls", New Object() {sCode, ID, P, sValue}, Me.SC__Update_Scheduled_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSC__Update_Scheduled_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SC__Update_Scheduled_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SC__Update_Scheduled_CallsCompleted(Me, New SC__Update_Scheduled_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call started with the same user state. Its event then reports
            ' Cancelled, so reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Only the host name localhost, in any letter case, combined with a port of 1024 or higher
        ''' counts as local. A localhost address on port 80 counts as remote, and a numeric loopback
        ''' address never matches.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address throws here, which propagates out of the constructor
            ' or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pulsar_SC_Scheduled_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw reply array from the base. Element 0 is the operation's Boolean return
        ''' value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the completion handlers, can build these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws TargetInvocationException wrapping the call's error, or
                ' InvalidOperationException if the call was cancelled, before the array is read.
                ' Check Error and Cancelled first to avoid the exception.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pulsar_SC_Scheduled_GetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same shape as the other event args. Only the type of Result differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guarded the same way, so on failure or cancellation the string cast is never
                ' reached.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SC__Update_Scheduled_CallsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The results array is stored as given, without a copy, and is read only through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Failures and cancellation surface as exceptions here rather than as a false
                ' result, so false means the service itself answered false.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
