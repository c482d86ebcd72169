' Sends requests to a remote SOAP web service and returns its answers, exposing each operation
' both as a blocking function and as an event-based asynchronous pair. A blocking function packs
' its arguments into an object array in signature order, lets the inherited Invoke serialize them
' as a document/literal wrapped message, and casts the first element of the returned array to its
' result type. The asynchronous overloads lazily create one cached completion callback per
' operation and pass it to InvokeAsync. When the reply arrives, that callback wraps the results,
' error, cancellation flag and caller state in an operation-specific event-args object and raises
' the matching Completed event. Every operation except the three login calls takes sCode as its
' first argument, and the login calls take a username and password instead.
Option Strict On
Option Explicit On


Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the DB__GetDate request and returns at once without waiting for the server; the
        ''' answer arrives only through the DB__GetDateCompleted event. The string passed to
        ''' InvokeAsync is used to look up the proxy method carrying the SOAP metadata, so it must
        ''' stay equal to that method's name, and the argument array must follow that method's
        ''' parameter order.
        ''' </summary>
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String, ByVal userState As Object)
            ' The completion delegate is created on first use and cached in the field, so later
            ' calls reuse the same SendOrPostCallback instead of allocating a new one each time.
            If (Me.DB__GetDateOperationCompleted Is Nothing) Then
                Me.DB__GetDateOperationCompleted = AddressOf Me.OnDB__GetDateOperationCompleted
            End If
            ' userState comes back unchanged in the event args so a handler can tell concurrent
            ' calls apart, and the base class also uses it as the key for CancelAsync, so two
            ' pending calls should not share the same non-null value.
            Me.InvokeAsync("DB__GetDate", New Object() {sCode}, Me.DB__GetDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this when the exchange ends, whether it succeeded, failed or was
        ''' cancelled, and posts it through the synchronization context captured when the call
        ''' started, so in a UI application it runs on the thread that made the call.
        ''' </summary>
        Private Sub OnDB__GetDateOperationCompleted(ByVal arg As Object)
            ' DB__GetDateCompletedEvent is the backing delegate that Visual Basic generates for
            ' the DB__GetDateCompleted event; when no handler is attached it is Nothing, and the
            ' reply is dropped without building an args object.
            If (Not (Me.DB__GetDateCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands the callback an InvokeCompletedEventArgs as a plain Object, so
                ' it is cast back before its parts are read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the same array a blocking Invoke would return. Error is set
                ' instead when the server returned a fault or the transport failed, so handlers
                ' must check Error and Cancelled before reading any result.
                RaiseEvent DB__GetDateCompleted(Me, New DB__GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header value and the XML namespaces of the request
        ''' and response. Wrapped style places each parameter as a child of an element named after
        ''' the operation, so renaming a parameter changes the element the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Changes__Check_New", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__Check_New(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String) As String
            ' Invoke blocks until the response is parsed. A server fault surfaces as a
            ' SoapException and a network failure as a WebException, and neither is caught here,
            ' so both reach the caller. The array order must match the function's parameter list,
            ' because the serializer maps values to elements by position.
            Dim results() As Object = Me.Invoke("Changes__Check_New", New Object() {sCode, dDate, sLocs})
            ' Element 0 of the results array is always the operation's return value; any ByRef
            ' parameters follow it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so handlers cannot tell its calls
        ''' apart by state.
        ''' </summary>
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String)
            Me.Changes__Check_NewAsync(sCode, dDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' dDate is sent as an XML dateTime, so the Kind of the Date value affects how its time
        ''' zone is written.
        ''' </summary>
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Changes__Check_NewOperationCompleted Is Nothing) Then
                Me.Changes__Check_NewOperationCompleted = AddressOf Me.OnChanges__Check_NewOperationCompleted
            End If
            ' The three values go in the same order as the blocking Changes__Check_New, whose
            ' metadata InvokeAsync looks up by this name.
            Me.InvokeAsync("Changes__Check_New", New Object() {sCode, dDate, sLocs}, Me.Changes__Check_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__Check_NewOperationCompleted(ByVal arg As Object)
            ' Skips building the args object when nothing is subscribed to
            ' Changes__Check_NewCompleted.
            If (Not (Me.Changes__Check_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object receives the raw results array; its string result is taken from
                ' element 0, as in the blocking call.
                RaiseEvent Changes__Check_NewCompleted(Me, New Changes__Check_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares the request shape of Changes__GetNew_New; only the SOAPAction and the wrapper
        ''' element name let the server tell the two apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Changes__GetNew", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew(ByVal sCode As String, ByVal sID As String) As String
            ' Both strings are sent as they are; no trimming or checking happens before the
            ' request is made.
            Dim results() As Object = Me.Invoke("Changes__GetNew", New Object() {sCode, sID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a null user state.
        ''' </summary>
        Public Overloads Sub Changes__GetNewAsync(ByVal sCode As String, ByVal sID As String)
            Me.Changes__GetNewAsync(sCode, sID, Nothing)
        End Sub
        
        Public Overloads Sub Changes__GetNewAsync(ByVal sCode As String, ByVal sID As String, ByVal userState As Object)
            ' Same lazy, cached callback setup as the other operations; each operation keeps its
            ' own field, so completions never cross between operations.
            If (Me.Changes__GetNewOperationCompleted Is Nothing) Then
                Me.Changes__GetNewOperationCompleted = AddressOf Me.OnChanges__GetNewOperationCompleted
            End If
            ' Returns as soon as the request is queued; the reply is delivered through
            ' Changes__GetNewCompleted.
            Me.InvokeAsync("Changes__GetNew", New Object() {sCode, sID}, Me.Changes__GetNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__GetNewOperationCompleted(ByVal arg As Object)
            ' With no subscribers the completed reply, including any error, is silently discarded.
            If (Not (Me.Changes__GetNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Changes__GetNewCompleted(Me, New Changes__GetNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identical in signature and handling to Changes__GetNew; a change to one does not carry
        ''' over to the other, because each has its own action and element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Changes__GetNew_New", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew_New(ByVal sCode As String, ByVal sID As String) As String
            ' The operation name here must match the function name, since Invoke uses it to find
            ' this method's SOAP metadata.
            Dim results() As Object = Me.Invoke("Changes__GetNew_New", New Object() {sCode, sID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Changes__GetNew_NewAsync(ByVal sCode As String, ByVal sID As String)
            Me.Changes__GetNew_NewAsync(sCode, sID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field and handler are specific to Changes__GetNew_New, so its completion
        ''' raises only Changes__GetNew_NewCompleted.
        ''' </summary>
        Public Overloads Sub Changes__GetNew_NewAsync(ByVal sCode As String, ByVal sID As String, ByVal userState As Object)
            If (Me.Changes__GetNew_NewOperationCompleted Is Nothing) Then
                Me.Changes__GetNew_NewOperationCompleted = AddressOf Me.OnChanges__GetNew_NewOperationCompleted
            End If
            Me.InvokeAsync("Changes__GetNew_New", New Object() {sCode, sID}, Me.Changes__GetNew_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__GetNew_NewOperationCompleted(ByVal arg As Object)
            ' The event's backing delegate is read once per completion, so handlers added after
            ' the reply arrives do not see it.
            If (Not (Me.Changes__GetNew_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Changes__GetNew_NewCompleted(Me, New Changes__GetNew_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with ByRef parameters; their incoming values are sent to the
        ''' server and replaced by the values the server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Login__Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login__Secure(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' sCodes and sPerInfo go out with their current contents, so the caller must
            ' initialize them, even if only to empty strings.
            Dim results() As Object = Me.Invoke("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' After the return value, the results array holds the ByRef parameters in declaration
            ' order. For example, a reply array {"OK", "X1", "P"} returns "OK" and sets sCodes to
            ' "X1" and sPerInfo to "P".
            sCodes = CType(results(1),String)
            ' The second ByRef value sits at index 2; reordering the parameters in the signature
            ' would shift these indexes and mix up the two strings.
            sPerInfo = CType(results(2),String)
            ' The return value is read last, but it comes from index 0 as in every other
            ' operation.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Here sCodes and sPerInfo are ByVal, so the caller's variables are never updated. The
        ''' server's new values are available only at indexes 1 and 2 of the results carried by the
        ''' Login__SecureCompleted args.
        ''' </summary>
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            Me.Login__SecureAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            If (Me.Login__SecureOperationCompleted Is Nothing) Then
                Me.Login__SecureOperationCompleted = AddressOf Me.OnLogin__SecureOperationCompleted
            End If
            ' All four values are sent in the same order as the blocking Login__Secure, which
            ' keeps the element mapping the same for both paths.
            Me.InvokeAsync("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Login__SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin__SecureOperationCompleted(ByVal arg As Object)
            ' Without a Login__SecureCompleted subscriber, the returned codes and info are lost
            ' for this call.
            If (Not (Me.Login__SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Login__SecureCompleted(Me, New Login__SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only a username and password, with no ByRef output; the single string result is
        ''' the whole reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Login_Code", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Code(ByVal sUsername As String, ByVal sPassword As String) As String
            ' Any server fault propagates as an exception from Invoke, so a rejected login must be
            ' told apart by the return value or by catching the exception.
            Dim results() As Object = Me.Invoke("Login_Code", New Object() {sUsername, sPassword})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String)
            Me.Login_CodeAsync(sUsername, sPassword, Nothing)
        End Sub
        
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            ' Caches the delegate so repeated Login_CodeAsync calls share one callback instance.
            If (Me.Login_CodeOperationCompleted Is Nothing) Then
                Me.Login_CodeOperationCompleted = AddressOf Me.OnLogin_CodeOperationCompleted
            End If
            Me.InvokeAsync("Login_Code", New Object() {sUsername, sPassword}, Me.Login_CodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin_CodeOperationCompleted(ByVal arg As Object)
            ' As with every handler here, the completion is dropped when nobody listens.
            If (Not (Me.Login_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Login_CodeCompleted(Me, New Login_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-string request shape as Login_Code, but sent under its own SOAPAction and
        ''' element name, so the server handles it separately.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Login_CodeONLY", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_CodeONLY(ByVal sUsername As String, ByVal sPassword As String) As String
            ' The username and password are placed in the body in that order, matching the wrapped
            ' element order.
            Dim results() As Object = Me.Invoke("Login_CodeONLY", New Object() {sUsername, sPassword})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String)
            Me.Login_CodeONLYAsync(sUsername, sPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' The reply raises Login_CodeONLYCompleted, which is separate from the Login_Code event
        ''' even though the shapes match.
        ''' </summary>
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            If (Me.Login_CodeONLYOperationCompleted Is Nothing) Then
                Me.Login_CodeONLYOperationCompleted = AddressOf Me.OnLogin_CodeONLYOperationCompleted
            End If
            Me.InvokeAsync("Login_CodeONLY", New Object() {sUsername, sPassword}, Me.Login_CodeONLYOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin_CodeONLYOperationCompleted(ByVal arg As Object)
            If (Not (Me.Login_CodeONLYCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Login_CodeONLYCompleted(Me, New Login_CodeONLYCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Request_Type is sent as an XML int, so any Integer value, including zero or a negative,
        ''' goes through without local checks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/remote_checker__New_Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function remote_checker__New_Secure(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer) As String
            ' The integer is boxed into the object array, and the serializer writes it using the
            ' declared parameter type.
            Dim results() As Object = Me.Invoke("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer)
            Me.remote_checker__New_SecureAsync(sCode, sData, Request_Type, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps the argument order sCode, sData, Request_Type, matching the blocking signature
        ''' whose metadata is looked up by name.
        ''' </summary>
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer, ByVal userState As Object)
            If (Me.remote_checker__New_SecureOperationCompleted Is Nothing) Then
                Me.remote_checker__New_SecureOperationCompleted = AddressOf Me.Onremote_checker__New_SecureOperationCompleted
            End If
            Me.InvokeAsync("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type}, Me.remote_checker__New_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub Onremote_checker__New_SecureOperationCompleted(ByVal arg As Object)
            ' The remote_checker__New_SecureCompleted backing delegate is tested before any
            ' allocation is made.
            If (Not (Me.remote_checker__New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent remote_checker__New_SecureCompleted(Me, New remote_checker__New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One of three operations with the same (sCode, sData) to string shape; only the action
        ''' and element names tell Call__Add_New_Secure, Call__Add_New and CallQuote__Add_New apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_New_Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New_Secure(ByVal sCode As String, ByVal sData As String) As String
            ' sData is sent as a single string element, so any structure inside it must be encoded
            ' by the caller.
            Dim results() As Object = Me.Invoke("Call__Add_New_Secure", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String)
            Me.Call__Add_New_SecureAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached callback is set on first use; each later call goes straight to InvokeAsync.
        ''' </summary>
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Call__Add_New_SecureOperationCompleted Is Nothing) Then
                Me.Call__Add_New_SecureOperationCompleted = AddressOf Me.OnCall__Add_New_SecureOperationCompleted
            End If
            Me.InvokeAsync("Call__Add_New_Secure", New Object() {sCode, sData}, Me.Call__Add_New_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_New_SecureOperationCompleted(ByVal arg As Object)
            ' Completion for Call__Add_New_Secure raises only its own event, even though its args
            ' have the same layout as the other add calls.
            If (Not (Me.Call__Add_New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Add_New_SecureCompleted(Me, New Call__Add_New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as Call__Add_New_Secure, but a distinct SOAPAction, so the two are
        ''' routed to different server operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_New", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' Blocks the calling thread for the whole round trip, so on a UI thread the async
            ' overload avoids freezing the interface.
            Dim results() As Object = Me.Invoke("Call__Add_New", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            Me.Call__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state is passed through untouched, which lets a handler match each reply to the
        ''' record it sent.
        ''' </summary>
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Call__Add_NewOperationCompleted Is Nothing) Then
                Me.Call__Add_NewOperationCompleted = AddressOf Me.OnCall__Add_NewOperationCompleted
            End If
            Me.InvokeAsync("Call__Add_New", New Object() {sCode, sData}, Me.Call__Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_NewOperationCompleted(ByVal arg As Object)
            ' Drops the reply when Call__Add_NewCompleted has no subscribers.
            If (Not (Me.Call__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Add_NewCompleted(Me, New Call__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares the (sCode, sData) shape of the two Call__Add operations above, but uses its own
        ''' action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/CallQuote__Add_New", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallQuote__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' The string result comes from element 0, just as in the other add operations.
            Dim results() As Object = Me.Invoke("CallQuote__Add_New", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            Me.CallQuote__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate in CallQuote__Add_NewOperationCompleted is created only once per proxy
        ''' instance.
        ''' </summary>
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.CallQuote__Add_NewOperationCompleted Is Nothing) Then
                Me.CallQuote__Add_NewOperationCompleted = AddressOf Me.OnCallQuote__Add_NewOperationCompleted
            End If
            Me.InvokeAsync("CallQuote__Add_New", New Object() {sCode, sData}, Me.CallQuote__Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnCallQuote__Add_NewOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the args are never built.
            If (Not (Me.CallQuote__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CallQuote__Add_NewCompleted(Me, New CallQuote__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long, unlike the string-returning add calls. oTotalOwed is a Double, so the
        ''' amount is sent as an XML double and carries binary floating-point rounding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Cal__Add_IntoDB", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double) As Long
            ' The Double is boxed into the array, and the serializer writes it as declared in the
            ' signature.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed})
            ' CType unboxes element 0 to Long under Option Strict; the reply element is
            ' deserialized to the declared return type, so the cast matches it.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double)
            Me.Cal__Add_IntoDBAsync(sCode, sData, oTotalOwed, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async path sends the same three values in the same order as the blocking
        ''' Cal__Add_IntoDB.
        ''' </summary>
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal userState As Object)
            If (Me.Cal__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBOperationCompleted = AddressOf Me.OnCal__Add_IntoDBOperationCompleted
            End If
            Me.InvokeAsync("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed}, Me.Cal__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnCal__Add_IntoDBOperationCompleted(ByVal arg As Object)
            ' Skips the args allocation when Cal__Add_IntoDBCompleted has no listeners.
            If (Not (Me.Cal__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Cal__Add_IntoDBCompleted(Me, New Cal__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends Cal__Add_IntoDB with a trailing lInvoice Long and uses its own action name, so
        ''' the two are separate server operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Cal__Add_IntoDBb", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDBb(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long) As Long
            ' The four values must stay in signature order, with lInvoice last, to land in the
            ' right wrapped elements.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice})
            ' As in Cal__Add_IntoDB, the Long result is unboxed from element 0.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long)
            Me.Cal__Add_IntoDBbAsync(sCode, sData, oTotalOwed, lInvoice, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state is appended after the four operation arguments and is never sent to the
        ''' server.
        ''' </summary>
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal userState As Object)
            If (Me.Cal__Add_IntoDBbOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBbOperationCompleted = AddressOf Me.OnCal__Add_IntoDBbOperationCompleted
            End If
            Me.InvokeAsync("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice}, Me.Cal__Add_IntoDBbOperationCompleted, userState)
        End Sub
        
        Private Sub OnCal__Add_IntoDBbOperationCompleted(ByVal arg As Object)
            ' Completion is forwarded only to Cal__Add_IntoDBbCompleted subscribers.
            If (Not (Me.Cal__Add_IntoDBbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Cal__Add_IntoDBbCompleted(Me, New Cal__Add_IntoDBbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds sAccount_Note after lInvoice, making five arguments; the Long result is handled as
        ''' in the Cal__Add calls above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_IntoDB", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String) As Long
            ' Five values in declaration order; inserting a parameter in the signature without
            ' updating this array would shift every later value onto the wrong element.
            Dim results() As Object = Me.Invoke("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note})
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String)
            Me.Call__Add_IntoDBAsync(sCode, sData, oTotalOwed, lInvoice, sAccount_Note, Nothing)
        End Sub
        
        ''' <summary>
        ''' The six-argument overload carries the user state after all five operation arguments.
        ''' </summary>
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String, ByVal userState As Object)
            If (Me.Call__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Call__Add_IntoDBOperationCompleted = AddressOf Me.OnCall__Add_IntoDBOperationCompleted
            End If
            Me.InvokeAsync("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note}, Me.Call__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_IntoDBOperationCompleted(ByVal arg As Object)
            ' Drops the reply if Call__Add_IntoDBCompleted has no handlers.
            If (Not (Me.Call__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Add_IntoDBCompleted(Me, New Call__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean. Call_ID is a Long, while Who__ID stays a string, and the array keeps
        ''' that mixed order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_Notes", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String) As Boolean
            Dim results() As Object = Me.Invoke("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes})
            ' CType unboxes element 0 to Boolean, which matches the declared return type of the
            ' reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String)
            Me.Call__Add_NotesAsync(sCode, Call_ID, Who__ID, Notes, Nothing)
        End Sub
        
        ''' <summary>
        ''' The request is built the same way as in the blocking call, and the Boolean arrives later
        ''' in the event args.
        ''' </summary>
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String, ByVal userState As Object)
            If (Me.Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Call__Add_NotesOperationCompleted = AddressOf Me.OnCall__Add_NotesOperationCompleted
            End If
            Me.InvokeAsync("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes}, Me.Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_NotesOperationCompleted(ByVal arg As Object)
            ' When nothing listens to Call__Add_NotesCompleted, the server's Boolean answer is
            ' discarded.
            If (Not (Me.Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Add_NotesCompleted(Me, New Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sLoc and sComplaint after sCode and returns the server's Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Complaint__Send_Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Send_Secure(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String) As Boolean
            ' The three strings go in signature order; a fault raised by the server surfaces as an
            ' exception instead of a False result.
            Dim results() As Object = Me.Invoke("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String)
            Me.Complaint__Send_SecureAsync(sCode, sLoc, sComplaint, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is created once and stored, then used for the InvokeAsync call below.
        ''' </summary>
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String, ByVal userState As Object)
            If (Me.Complaint__Send_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Send_SecureOperationCompleted = AddressOf Me.OnComplaint__Send_SecureOperationCompleted
            End If
            ' Returns as soon as the request is queued; its completion is delivered through the
            ' cached Complaint__Send_SecureOperationCompleted callback.
            Me.InvokeAsync("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint}, Me.Complaint__Send_SecureOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
