' Client-side proxy methods that send SOAP requests to a remote web service over HTTP, each built
' on the Invoke and InvokeAsync members inherited from SoapHttpClientProtocol. Most operations
' appear in three forms: a blocking function that sends the arguments and casts the first reply
' element, a pair of Async overloads where the shorter one passes Nothing as userState to the
' longer, and a private completion handler. InvokeAsync calls that handler back, and the handler
' wraps the reply in an operation-specific event-args object and raises the matching Completed
' event. Per-operation callback fields and event backing fields are shared between the Async
' overloads and the handlers. A caller must subscribe to a Completed event before starting the
' Async call, because a reply that arrives with no subscriber is dropped.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the times_Keys_Load asynchronous call. It does no work of its
        ''' own beyond repackaging the reply for subscribers of times_Keys_LoadCompleted.
        ''' </summary>
        Private Sub Ontimes_Keys_LoadOperationCompleted(ByVal arg As Object)
            ' times_Keys_LoadCompletedEvent is the hidden backing field Visual Basic creates for
            ' the times_Keys_LoadCompleted event. It is Nothing while no handler is attached, and
            ' in that case the reply is discarded without building event args.
            If (Not (Me.times_Keys_LoadCompletedEvent) Is Nothing) Then
                ' arg is typed Object because the callback is a general-purpose delegate.
                ' InvokeAsync always hands it an InvokeCompletedEventArgs, so this cast succeeds
                ' unless the handler is wired to some other source.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are copied across unchanged. On a failed or cancelled call Error
                ' or Cancelled is set and Results may be Nothing, so subscribers should check
                ' those before reading the result.
                RaiseEvent times_Keys_LoadCompleted(Me, New times_Keys_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Keys_Add", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Invoke blocks until the reply arrives and returns an array whose first element is
            ' the return value. The string must equal this function's own name, because Invoke
            ' finds the SoapDocumentMethod attribute and the parameter list through the method of
            ' that name. The array order must match the declared parameter order. A SOAP fault
            ' surfaces as a SoapException and a transport failure as a WebException, neither
            ' caught here.
            Dim results() As Object = Me.Invoke("times_Keys_Add", New Object() {sCode, sCodeID, sData})
            ' For a reply element of true, results is {True} and the function returns True. If the
            ' element were missing, results(0) would be Nothing, which CType turns into False, so
            ' a missing value cannot be told apart from a real False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Passing Nothing as userState means the completion event cannot tell this call apart
            ' from other pending times_Keys_Add calls on the same instance.
            Me.times_Keys_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and kept in a field.
            ' Later calls reuse the same delegate instead of allocating a new one each time.
            If (Me.times_Keys_AddOperationCompleted Is Nothing) Then
                Me.times_Keys_AddOperationCompleted = AddressOf Me.Ontimes_Keys_AddOperationCompleted
            End If
            ' The operation name "times_Keys_Add" must match the synchronous function, since
            ' InvokeAsync reads that function's SOAP metadata. The call returns at once. The
            ' completion is posted through the synchronization context captured now, so in a UI
            ' application the handler runs on the thread that started the call.
            Me.InvokeAsync("times_Keys_Add", New Object() {sCode, sCodeID, sData}, Me.times_Keys_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a times_Keys_Add request finishes, succeeds, fails or is cancelled, and
        ''' forwards the outcome to times_Keys_AddCompleted subscribers.
        ''' </summary>
        Private Sub Ontimes_Keys_AddOperationCompleted(ByVal arg As Object)
            ' The check on the event's backing field skips the cast and the event-args allocation
            ' when no one listens. RaiseEvent alone would also do nothing in that case.
            If (Not (Me.times_Keys_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState comes back exactly as it was passed to times_Keys_AddAsync, which lets
                ' one handler match replies to requests when several adds are in flight.
                RaiseEvent times_Keys_AddCompleted(Me, New times_Keys_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Keys_Update", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String) As String
            ' Four strings are sent, in the order sCode, sCodeID, sData, sName, each as a child
            ' element of a wrapper element named after the operation in the request namespace.
            ' Reordering this array changes which value travels under which element name.
            Dim results() As Object = Me.Invoke("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName})
            ' The reply is a string rather than a Boolean. An absent or nil reply element yields
            ' Nothing, not an empty string, so callers should test for Nothing before using the
            ' text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String)
            ' Convenience overload that passes Nothing as userState, which is enough when only one
            ' update is outstanding at a time.
            Me.times_Keys_UpdateAsync(sCode, sCodeID, sData, sName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String, ByVal userState As Object)
            ' Lazily caches the delegate for this operation, so repeated updates on one proxy
            ' instance share a single callback object.
            If (Me.times_Keys_UpdateOperationCompleted Is Nothing) Then
                Me.times_Keys_UpdateOperationCompleted = AddressOf Me.Ontimes_Keys_UpdateOperationCompleted
            End If
            ' Same argument order as the synchronous times_Keys_Update. InvokeAsync serializes
            ' them through that function's metadata, so a change to one signature must be mirrored
            ' in the other.
            Me.InvokeAsync("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName}, Me.times_Keys_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for finished times_Keys_Update calls. It raises times_Keys_UpdateCompleted only
        ''' when at least one handler is attached.
        ''' </summary>
        Private Sub Ontimes_Keys_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed to the event args, so the string return sits
                ' at index 0 there as it does in the synchronous form.
                RaiseEvent times_Keys_UpdateCompleted(Me, New times_Keys_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Keys_Delete", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' The third argument here is sKey rather than sData, and it travels under that element
            ' name. The service therefore receives an element called sKey in the delete request.
            Dim results() As Object = Me.Invoke("times_Keys_Delete", New Object() {sCode, sCodeID, sKey})
            ' The Boolean result follows the same conversion rule as times_Keys_Add: a missing
            ' value becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Forwards to the five-argument overload with no user state.
            Me.times_Keys_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Creates the cached completion delegate for the delete operation only once per proxy
            ' instance.
            If (Me.times_Keys_DeleteOperationCompleted Is Nothing) Then
                Me.times_Keys_DeleteOperationCompleted = AddressOf Me.Ontimes_Keys_DeleteOperationCompleted
            End If
            ' Non-blocking counterpart of times_Keys_Delete. Its outcome, including any SOAP
            ' fault, reaches the caller only through times_Keys_DeleteCompleted and never as a
            ' thrown exception.
            Me.InvokeAsync("times_Keys_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the result of an asynchronous delete to times_Keys_DeleteCompleted subscribers.
        ''' </summary>
        Private Sub Ontimes_Keys_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fault raised by the service arrives here in invokeArgs.Error instead of being
                ' thrown, because the call ran without a caller waiting on it.
                RaiseEvent times_Keys_DeleteCompleted(Me, New times_Keys_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Prog_Machines_Headers", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Prog_Machines_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Only two arguments are sent. The reply is a single string taken from the first
            ' result element.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Headers", New Object() {sCode, sCodeID})
            ' The string is returned unparsed. Any structure inside it is left to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Shorter overload with userState set to Nothing.
            Me.times_Prog_Machines_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The cached delegate is shared by every times_Prog_Machines_HeadersAsync call on this
            ' instance. It is created on the first call only.
            If (Me.times_Prog_Machines_HeadersOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_HeadersOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_HeadersOperationCompleted
            End If
            ' Starts the request and returns without waiting. The result comes back through
            ' Ontimes_Prog_Machines_HeadersOperationCompleted.
            Me.InvokeAsync("times_Prog_Machines_Headers", New Object() {sCode, sCodeID}, Me.times_Prog_Machines_HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler that turns the raw InvokeCompletedEventArgs into
        ''' times_Prog_Machines_HeadersCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Prog_Machines_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context captured when the Async call began, so handlers in a UI
                ' application can update controls directly.
                RaiseEvent times_Prog_Machines_HeadersCompleted(Me, New times_Prog_Machines_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Prog_Machines_Load", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Prog_Machines_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' Sends sMach as the third element, after the same two leading arguments every
            ' operation in this class takes. The reply's first element becomes the return value.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            ' Passes Nothing for userState, leaving concurrent loads indistinguishable in the
            ' completion event.
            Me.times_Prog_Machines_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            ' Creates the callback once and stores it for reuse on later load calls.
            If (Me.times_Prog_Machines_LoadOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_LoadOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_LoadOperationCompleted
            End If
            ' Argument order must stay sCode, sCodeID, sMach to match times_Prog_Machines_Load,
            ' whose metadata InvokeAsync uses to serialize the request.
            Me.InvokeAsync("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Prog_Machines_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked after an asynchronous times_Prog_Machines_Load finishes, whether it succeeded,
        ''' faulted or was cancelled.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Prog_Machines_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply string ends up as the first entry of the Results array carried by the
                ' event args.
                RaiseEvent times_Prog_Machines_LoadCompleted(Me, New times_Prog_Machines_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Tran_Programming_Headers", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Same two-argument request shape as times_Prog_Machines_Headers but under a different
            ' SOAP action and wrapper element name, both taken from the attribute on this
            ' function.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Headers", New Object() {sCode, sCodeID})
            ' A nil reply element yields Nothing from this cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with a Nothing user state.
            Me.times_Tran_Programming_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Lazily builds and caches the completion delegate for this operation.
            If (Me.times_Tran_Programming_HeadersOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_HeadersOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_HeadersOperationCompleted
            End If
            ' The operation name must stay identical to the synchronous function's name for
            ' InvokeAsync to find the SOAP attribute.
            Me.InvokeAsync("times_Tran_Programming_Headers", New Object() {sCode, sCodeID}, Me.times_Tran_Programming_HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the asynchronous outcome to times_Tran_Programming_HeadersCompleted when anyone
        ''' is subscribed.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged alongside the results.
                RaiseEvent times_Tran_Programming_HeadersCompleted(Me, New times_Tran_Programming_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Tran_Programming_Load", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' Same parameter list as times_Prog_Machines_Load, sent under this operation's own
            ' action and wrapper element.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            ' Shorter overload, no user state.
            Me.times_Tran_Programming_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            ' Reuses one delegate per instance once it has been created.
            If (Me.times_Tran_Programming_LoadOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_LoadOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_LoadOperationCompleted
            End If
            ' Returns immediately. The string reply is delivered later to
            ' times_Tran_Programming_LoadCompleted.
            Me.InvokeAsync("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Tran_Programming_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for times_Tran_Programming_LoadAsync.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the operation-specific args from the generic completion data.
                RaiseEvent times_Tran_Programming_LoadCompleted(Me, New times_Tran_Programming_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Tran_Programming_Update", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String) As String
            ' In this update sTitle precedes sData, which is not the order times_Keys_Update uses.
            ' Each value is bound to the element named after its parameter, so swapping the two
            ' arguments at a call site sends the wrong content under each name without any error.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData})
            ' The string reply is returned as is, or Nothing if the element is absent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String)
            ' Passes Nothing as userState to the full overload.
            Me.times_Tran_Programming_UpdateAsync(sCode, sCodeID, sTitle, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String, ByVal userState As Object)
            ' The cached completion delegate is created on the first asynchronous update.
            If (Me.times_Tran_Programming_UpdateOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_UpdateOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_UpdateOperationCompleted
            End If
            ' The order sCode, sCodeID, sTitle, sData mirrors the synchronous function's
            ' signature.
            Me.InvokeAsync("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData}, Me.times_Tran_Programming_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises times_Tran_Programming_UpdateCompleted with the outcome of the asynchronous
        ''' update.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the same Results array that Invoke would have returned
                ' synchronously.
                RaiseEvent times_Tran_Programming_UpdateCompleted(Me, New times_Tran_Programming_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Tran_Programming_Add", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Three strings are sent and one Boolean is expected back in the first element.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData})
            ' A missing result converts to False, the same value as an explicit failure reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Forwards without user state.
            Me.times_Tran_Programming_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' Lazily assigns the callback delegate the first time an asynchronous add is made on
            ' this instance.
            If (Me.times_Tran_Programming_AddOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_AddOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_AddOperationCompleted
            End If
            ' The reply arrives through Ontimes_Tran_Programming_AddOperationCompleted, and any
            ' fault is carried rather than thrown.
            Me.InvokeAsync("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData}, Me.times_Tran_Programming_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the asynchronous add.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the Boolean result, inside Results, to subscribers of
                ' times_Tran_Programming_AddCompleted.
                RaiseEvent times_Tran_Programming_AddCompleted(Me, New times_Tran_Programming_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times_Tran_Programming_Delete", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' The third argument is sent under the element name sKey.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey})
            ' Returns results(0) as a Boolean. False covers both a false reply and a missing
            ' value.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' No user state is attached to this call.
            Me.times_Tran_Programming_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' One delegate is cached for all asynchronous deletes on this instance.
            If (Me.times_Tran_Programming_DeleteOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_DeleteOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_DeleteOperationCompleted
            End If
            ' Starts the delete without waiting. Subscribe to
            ' times_Tran_Programming_DeleteCompleted first, or the result is lost.
            Me.InvokeAsync("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Tran_Programming_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the asynchronous delete outcome to subscribers.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry Error, so a service fault is reported here and never thrown
                ' to the caller.
                RaiseEvent times_Tran_Programming_DeleteCompleted(Me, New times_Tran_Programming_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times__PricingProfiles__Load_Titles", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Load_Titles(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String) As String
            ' sErr is sent in the request and also comes back in the reply. With ByRef, Invoke
            ' returns a two-element array: the return value first, then the outgoing sErr. For
            ' example, {"titles", "msg"} sets sErr to "msg" and returns "titles".
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr})
            ' Overwrites the caller's sErr with the value from the reply. If the reply omits it,
            ' the caller's variable becomes Nothing, whatever it held before the call.
            sErr = CType(results(1),String)
            ' The main return value always sits at index 0, ahead of any ByRef values.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String)
            ' sErr is ByVal here, so the asynchronous form cannot write back into the caller's
            ' variable. The returned sErr is present only inside the Results array of the
            ' completion event.
            Me.times__PricingProfiles__Load_TitlesAsync(sCode, sCodeID, sErr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal userState As Object)
            ' Lazily caches the completion delegate for this operation.
            If (Me.times__PricingProfiles__Load_TitlesOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_TitlesOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_TitlesOperationCompleted
            End If
            ' sErr is sent as an input element exactly as in the synchronous call. Its reply value
            ' ends up at Results(1) of the completion data.
            Me.InvokeAsync("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr}, Me.times__PricingProfiles__Load_TitlesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous title load.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__Load_TitlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results here holds both the return string and the returned sErr, in that order.
                RaiseEvent times__PricingProfiles__Load_TitlesCompleted(Me, New times__PricingProfiles__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times__PricingProfiles__Load_Data", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Load_Data(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer) As String
            ' iID goes after sErr because the array must follow the declared parameter order, even
            ' though sErr is also an output. Results(1) is sErr, not a value tied to iID.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID})
            ' Writes the reply's sErr back into the caller's ByRef variable before the main result
            ' is returned.
            sErr = CType(results(1),String)
            ' Returns the string at index 0 of the reply array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer)
            ' Forwards with Nothing as userState. sErr is only sent, never written back, in this
            ' form.
            Me.times__PricingProfiles__Load_DataAsync(sCode, sCodeID, sErr, iID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal userState As Object)
            ' Builds the delegate for this operation only on first use.
            If (Me.times__PricingProfiles__Load_DataOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_DataOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_DataOperationCompleted
            End If
            ' Same five-position order as the synchronous form, including sErr as an input.
            Me.InvokeAsync("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID}, Me.times__PricingProfiles__Load_DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the outcome of the asynchronous data load.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__Load_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__Load_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, which contains the data string and the returned sErr, to the
                ' operation-specific args.
                RaiseEvent times__PricingProfiles__Load_DataCompleted(Me, New times__PricingProfiles__Load_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/times__PricingProfiles__Update", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Update(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String) As Integer
            ' Ten values are sent in declared order, and only sErr comes back as an extra output.
            ' For a reply of {5, "msg"}, the function returns 5 and sets sErr to "msg".
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine})
            ' Assigns the returned sErr to the caller's variable. An omitted element gives
            ' Nothing.
            sErr = CType(results(1),String)
            ' The Integer conversion of a missing value yields 0, so 0 cannot be told apart from
            ' an absent result.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String)
            ' Passes every argument through and adds Nothing as userState.
            Me.times__PricingProfiles__UpdateAsync(sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String, ByVal userState As Object)
            ' The completion delegate is created once and then reused for later asynchronous
            ' updates.
            If (Me.times__PricingProfiles__UpdateOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__UpdateOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__UpdateOperationCompleted
            End If
            ' The ten-value order must track the synchronous signature exactly. Inserting a
            ' parameter in one place and not the other misaligns every later element.
            Me.InvokeAsync("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine}, Me.times__PricingProfiles__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the asynchronous pricing-profile update.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the Integer return at index 0 and the returned sErr at index 1.
                RaiseEvent times__PricingProfiles__UpdateCompleted(Me, New times__PricingProfiles__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pserv/ot__Headers", RequestNamespace:="http://wser.service.example/pserv/", ResponseNamespace:="http://wser.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two-argument request whose reply's first element is returned as a string.
            Dim results() As Object = Me.Invoke("ot__Headers", New Object() {sCode, sCodeID})
            ' Nothing is returned if the reply element is absent.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Shorter overload, passing Nothing as userState.
            Me.ot__HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Lazily caches the completion delegate, following the same pattern as the other
            ' operations in this class.
            If (Me.ot__HeadersOperationCompleted Is Nothing) Then
                Me.ot__HeadersOperationCompleted = AddressOf Me.Onot__HeadersOperationCompleted
            End If
            ' Starts the request under the name ot__Headers, which must match the synchronous
            ' function so that its SOAP attribute is found.
            Me.InvokeAsync("ot__Headers", New Object() {sCode, sCodeID}, Me.ot__HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome of the asynchronous ot__Headers call to its Completed event.
        ''' </summary>
        Private Sub Onot__HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.ot__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when the backing field shows at least one subscriber, so an
                ' unobserved reply is dropped at this point.
                RaiseEvent ot__HeadersCompleted(Me, New ot__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
