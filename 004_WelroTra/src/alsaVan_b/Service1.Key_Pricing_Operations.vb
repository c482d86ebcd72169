Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for times_Username. It runs once per finished asynchronous call and
        ''' turns the generic completion args into the typed event args.
        ''' </summary>
        Private Sub Ontimes_UsernameOperationCompleted(ByVal arg As Object)
            ' times_UsernameCompletedEvent is the backing field Visual Basic creates for the
            ' times_UsernameCompleted event. It is Nothing while no handler is attached, so the
            ' typed args are built only when someone listens. A call that finishes with no
            ' subscriber drops its result and any error silently.
            If (Not (Me.times_UsernameCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs boxed as Object,
                ' which is why the cast is needed. Results holds the same array the synchronous
                ' Invoke returns.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged, so a failed or cancelled
                ' call still raises the event. Handlers need to check Error and Cancelled before
                ' relying on the result.
                RaiseEvent times_UsernameCompleted(Me, New times_UsernameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is the SOATorbeRia header value. With Literal use and Wrapped style,
        ''' the request body is one element named after the operation, in the request namespace.
        ''' That element holds one child per parameter, named after the VB parameter, so renaming
        ''' sCode or sCodeID here changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Password", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Password(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Invoke finds this method's SOAP metadata through the name string, so the string must
            ' match the method name exactly. The array must list the arguments in the same order
            ' as the signature. A SOAP fault or transport failure is thrown as an exception from
            ' this line instead of being returned.
            Dim results() As Object = Me.Invoke("times_Password", New Object() {sCode, sCodeID})
            ' Results holds the return value first. This operation has no ByRef parameters, so
            ' only index 0 is read.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. The completion event then carries no caller
        ''' token, so handlers cannot tell overlapping calls to this operation apart.
        ''' </summary>
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards to the three-argument overload, so delegate caching and the InvokeAsync
            ' call exist in one place. The duplicate-token check applies only to a non-Nothing
            ' userState, so several calls made through this overload can be pending at the same
            ' time.
            Me.times_PasswordAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call and returns at once; the outcome arrives through
        ''' times_PasswordCompleted. InvokeAsync rejects a non-Nothing userState that is still tied
        ''' to a pending call. Overlapping calls that pass a userState therefore need a distinct
        ''' object each.
        ''' </summary>
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in the field. Every later
            ' call to this operation reuses that instance instead of building a new one.
            If (Me.times_PasswordOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance. Completions therefore report back
                ' to the same proxy object and reach only the handlers attached to it, never those
                ' of another Service1.
                Me.times_PasswordOperationCompleted = AddressOf Me.Ontimes_PasswordOperationCompleted
            End If
            ' The completion callback is posted through the synchronization context current when
            ' this line runs. When the call is started from the Windows Forms UI thread, the
            ' completed handler runs on that same thread and can update controls directly.
            Me.InvokeAsync("times_Password", New Object() {sCode, sCodeID}, Me.times_PasswordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Every asynchronous times_Password call, with or without userState, completes through
        ''' this one method.
        ''' </summary>
        Private Sub Ontimes_PasswordOperationCompleted(ByVal arg As Object)
            ' The event field is read when the call finishes, not when it starts. A handler
            ' attached after times_PasswordAsync returns, but before the response arrives, still
            ' receives the result. A handler removed in that window does not.
            If (Not (Me.times_PasswordCompletedEvent) Is Nothing) Then
                ' The cast succeeds because this method is reached only through the cached
                ' delegate that InvokeAsync calls back. Calling it directly with any other
                ' argument type would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me is passed as sender, so one handler subscribed to several Service1 instances
                ' can tell which proxy finished. The whole Results array is handed over, not just
                ' element 0.
                RaiseEvent times_PasswordCompleted(Me, New times_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-argument request shape as times_Password; only the operation name differs. The
        ''' first attribute argument and the "times_Pricing_Headers" strings given to Invoke and
        ''' InvokeAsync below all name the same operation, so renaming the method means changing all
        ''' of them together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Pricing_Headers", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Invoke blocks the calling thread until the response arrives or the Timeout property
            ' elapses, which is 100 seconds unless changed. On the UI thread the form stops
            ' responding for that long, which is what the Async overloads avoid.
            Dim results() As Object = Me.Invoke("times_Pricing_Headers", New Object() {sCode, sCodeID})
            ' If the response carries no result element, results(0) is Nothing and CType returns
            ' Nothing rather than an empty string. Callers need to test for Nothing before calling
            ' String members on the result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' No per-call token is supplied here. A caller that needs to match a completion to its
            ' request, for example a screen that loads headers for several tabs at once, has to
            ' use the overload below.
            Me.times_Pricing_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is not sent to the service. It travels only inside the client and comes back
        ''' on the completed event args, so any object can serve as the token, such as the control
        ''' that asked for the load.
        ''' </summary>
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Pricing_HeadersOperationCompleted Is Nothing) Then
                ' The delegate is cached per Service1 instance. Creating a new Service1 for every
                ' call also creates a new delegate each time, and completion handlers must be
                ' attached to that new instance.
                Me.times_Pricing_HeadersOperationCompleted = AddressOf Me.Ontimes_Pricing_HeadersOperationCompleted
            End If
            ' InvokeAsync looks up the SOAP metadata of the synchronous method with the same name.
            ' The attribute on times_Pricing_Headers above therefore governs this asynchronous
            ' request too, and this class has no separate attribute for the async form.
            Me.InvokeAsync("times_Pricing_Headers", New Object() {sCode, sCodeID}, Me.times_Pricing_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_HeadersOperationCompleted(ByVal arg As Object)
            ' The synchronous form reports the same failure by throwing. Here it reaches the
            ' caller only as the Error value on the event args, and only when a handler is
            ' attached.
            If (Not (Me.times_Pricing_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler runs after the whole response has been read and deserialized, so it
                ' never sees a partial result.
                RaiseEvent times_Pricing_HeadersCompleted(Me, New times_Pricing_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds sNum as a third child element after sCode and sCodeID. Because sNum is declared as
        ''' String, the proxy sends it exactly as given with no numeric formatting or checks. A
        ''' value such as "0042" keeps its leading zeros.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Pricing_Load", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String) As String
            ' This argument array and the one in times_Pricing_LoadAsync are written separately. A
            ' new parameter has to be added to both, in the same position, or the synchronous and
            ' asynchronous requests will differ.
            Dim results() As Object = Me.Invoke("times_Pricing_Load", New Object() {sCode, sCodeID, sNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String)
            ' Forwards with Nothing as the token, matching the pattern of the other operations in
            ' this class.
            Me.times_Pricing_LoadAsync(sCode, sCodeID, sNum, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String, ByVal userState As Object)
            If (Me.times_Pricing_LoadOperationCompleted Is Nothing) Then
                ' Set on the first asynchronous Load call only. Later Load calls on this instance
                ' skip this assignment.
                Me.times_Pricing_LoadOperationCompleted = AddressOf Me.Ontimes_Pricing_LoadOperationCompleted
            End If
            ' The three arguments are copied into a new array here. Changing the caller's
            ' variables after this returns does not alter the request already under way.
            Me.InvokeAsync("times_Pricing_Load", New Object() {sCode, sCodeID, sNum}, Me.times_Pricing_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_LoadOperationCompleted(ByVal arg As Object)
            ' A Load that completes while nobody is subscribed leaves no trace. Its result cannot
            ' be fetched afterwards.
            If (Not (Me.times_Pricing_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled reach the handler next to Results. A handler that reads the
                ' loaded text without checking them first may act on a call that never succeeded.
                RaiseEvent times_Pricing_LoadCompleted(Me, New times_Pricing_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Add returns a 64-bit Long. times_KeyGrids_Add takes the same three inputs but returns
        ''' Boolean, so callers cannot swap one Add for the other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Pricing_Add", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Long
            ' sData is a single String. Any structure the record has must already be encoded into
            ' it by the caller. The serializer sends it as XML text and escapes characters such as
            ' < and & as XML requires.
            Dim results() As Object = Me.Invoke("times_Pricing_Add", New Object() {sCode, sCodeID, sData})
            ' The XML serializer already produces results(0) as the Long return type declared on
            ' this method, so the CType only unboxes it.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' With no token, an asynchronous Add's Long result cannot be tied back to the data
            ' that produced it when two Adds overlap.
            Me.times_Pricing_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Long produced by an asynchronous Add is available only through the completed event
        ''' args; this Sub returns nothing.
        ''' </summary>
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Pricing_AddOperationCompleted Is Nothing) Then
                Me.times_Pricing_AddOperationCompleted = AddressOf Me.Ontimes_Pricing_AddOperationCompleted
            End If
            ' The synchronous times_Pricing_Add supplies the metadata here, including its Long
            ' return type, so the asynchronous result is deserialized as Long as well.
            Me.InvokeAsync("times_Pricing_Add", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is forwarded. The Long return value sits at index 0, the
                ' same position the synchronous Add reads.
                RaiseEvent times_Pricing_AddCompleted(Me, New times_Pricing_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update sends the same three-part shape as Add, sCode, sCodeID and sData, but to a
        ''' different operation and with a Boolean result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Pricing_Update", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            Dim results() As Object = Me.Invoke("times_Pricing_Update", New Object() {sCode, sCodeID, sData})
            ' If results(0) is Nothing, CType yields False. A False result and an absent result
            ' therefore look the same to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Forwards with Nothing as the token.
            Me.times_Pricing_UpdateAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Pricing_UpdateOperationCompleted Is Nothing) Then
                ' Cached once per instance, the same way as every other operation in this class.
                Me.times_Pricing_UpdateOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateOperationCompleted
            End If
            ' Returns at once. A caller that reads a record straight after starting this call may
            ' see it before the update is applied, because the update's result arrives later
            ' through times_Pricing_UpdateCompleted.
            Me.InvokeAsync("times_Pricing_Update", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A False result and an Error are separate outcomes on the event args. The first
                ' is a reply from the service; the second means no usable reply arrived.
                RaiseEvent times_Pricing_UpdateCompleted(Me, New times_Pricing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is sent as the decimal text of the Long. For example, 3000000000 goes over the wire
        ''' as the digits 3000000000.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Pricing_Delete", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long) As Boolean
            ' lID is a 64-bit Long, the same width as the value times_Pricing_Add returns.
            ' Narrowing either to Integer would overflow for any ID above 2,147,483,647.
            Dim results() As Object = Me.Invoke("times_Pricing_Delete", New Object() {sCode, sCodeID, lID})
            ' If results(0) is Nothing, CType yields False, as in times_Pricing_Update.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long)
            ' The Long is passed by value and boxed only when the called overload builds its
            ' argument array.
            Me.times_Pricing_DeleteAsync(sCode, sCodeID, lID, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.times_Pricing_DeleteOperationCompleted Is Nothing) Then
                Me.times_Pricing_DeleteOperationCompleted = AddressOf Me.Ontimes_Pricing_DeleteOperationCompleted
            End If
            ' Because the metadata comes from times_Pricing_Delete, the boxed value must stay a
            ' Long. Passing an Integer through a changed signature would no longer match the
            ' parameter type the serializer expects.
            Me.InvokeAsync("times_Pricing_Delete", New Object() {sCode, sCodeID, lID}, Me.times_Pricing_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The token given to the four-argument overload comes back as UserState, so a
                ' handler can remove the row that matches the deleted lID.
                RaiseEvent times_Pricing_DeleteCompleted(Me, New times_Pricing_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes six values, the most of any operation in this class: four Strings and the Long
        ''' lAutoNum in fourth place.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Pricing_UpdateNotesNew", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotesNew(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' The array order must stay sNotes, lAutoNum, sTitle, sWho to line up with the
            ' signature. Swapping two String entries still compiles and serializes without error,
            ' but each value would be sent under the other's element name.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho})
            ' If results(0) is Nothing, CType yields False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String)
            ' Nothing is forwarded as the seventh argument, the token.
            Me.times_Pricing_UpdateNotesNewAsync(sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' The array below repeats the same six-entry order as the synchronous method. A reorder in
        ''' one array but not the other sends different XML for synchronous and asynchronous calls.
        ''' </summary>
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.times_Pricing_UpdateNotesNewOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesNewOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesNewOperationCompleted
            End If
            ' lAutoNum is boxed into the Object array. The other five entries are Strings, so only
            ' its position is checked by type at run time.
            Me.InvokeAsync("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho}, Me.times_Pricing_UpdateNotesNewOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_UpdateNotesNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives only the Boolean result and the token. It does not get back
                ' sNotes, sTitle or sWho, so a handler that needs them must keep them in
                ' userState.
                RaiseEvent times_Pricing_UpdateNotesNewCompleted(Me, New times_Pricing_UpdateNotesNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a separate operation with its own SOATorbeRia, not an overload of
        ''' times_Pricing_UpdateNotesNew. It sends only sNotes and lAutoNum, without sTitle and
        ''' sWho.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Pricing_UpdateNotes", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotes(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long) As Boolean
            ' Four entries, with lAutoNum second to last. Its order must match the parameter list,
            ' just as for times_Pricing_UpdateNotesNew.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum})
            ' If results(0) is Nothing, CType yields False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long)
            ' Forwards with Nothing as the token.
            Me.times_Pricing_UpdateNotesAsync(sCode, sCodeID, sNotes, lAutoNum, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal userState As Object)
            If (Me.times_Pricing_UpdateNotesOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesOperationCompleted
            End If
            ' Calls the shorter operation by name, so the service receives no sTitle or sWho
            ' elements for this request.
            Me.InvokeAsync("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum}, Me.times_Pricing_UpdateNotesOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_UpdateNotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises its own event. Handlers attached to times_Pricing_UpdateNotesNewCompleted
                ' are not called for this operation.
                RaiseEvent times_Pricing_UpdateNotesCompleted(Me, New times_Pricing_UpdateNotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-argument request as times_Pricing_Headers, but sent to a separate operation for
        ''' key grids.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_KeyGrids_Headers", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            Dim results() As Object = Me.Invoke("times_KeyGrids_Headers", New Object() {sCode, sCodeID})
            ' If results(0) is Nothing, CType returns Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with Nothing as the token.
            Me.times_KeyGrids_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_KeyGrids_HeadersOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_HeadersOperationCompleted = AddressOf Me.Ontimes_KeyGrids_HeadersOperationCompleted
            End If
            ' Metadata comes from the synchronous times_KeyGrids_Headers, so both forms share one
            ' request shape.
            Me.InvokeAsync("times_KeyGrids_Headers", New Object() {sCode, sCodeID}, Me.times_KeyGrids_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_KeyGrids_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers for this event receive only key grid header results, never pricing
                ' header results.
                RaiseEvent times_KeyGrids_HeadersCompleted(Me, New times_KeyGrids_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sGrid is the third child element. Its String value is sent without any change by the
        ''' proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_KeyGrids_Load", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String) As String
            Dim results() As Object = Me.Invoke("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid})
            ' If results(0) is Nothing, CType returns Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String)
            ' Forwards with Nothing as the token.
            Me.times_KeyGrids_LoadAsync(sCode, sCodeID, sGrid, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal userState As Object)
            If (Me.times_KeyGrids_LoadOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_LoadOperationCompleted = AddressOf Me.Ontimes_KeyGrids_LoadOperationCompleted
            End If
            ' When several grids load at once, passing each grid's sGrid or a related object as
            ' userState lets the handler route each result to the right grid.
            Me.InvokeAsync("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid}, Me.times_KeyGrids_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_KeyGrids_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as received.
                RaiseEvent times_KeyGrids_LoadCompleted(Me, New times_KeyGrids_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes four values, sGrid before sData. Their order in both argument arrays must match
        ''' this signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_KeyGrids_Update", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String) As String
            ' Unlike the other update and delete operations, this one returns a String rather than
            ' a Boolean. Callers cannot treat its result as a plain success flag.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData})
            ' The CType only casts. It performs no parsing, so a caller that needs a number or a
            ' flag from this text has to convert it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String)
            ' Forwards with Nothing as the token.
            Me.times_KeyGrids_UpdateAsync(sCode, sCodeID, sGrid, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_KeyGrids_UpdateOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_UpdateOperationCompleted = AddressOf Me.Ontimes_KeyGrids_UpdateOperationCompleted
            End If
            ' The four-entry array here must stay in step with the one in times_KeyGrids_Update.
            Me.InvokeAsync("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData}, Me.times_KeyGrids_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_KeyGrids_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the String result inside Results. It has to apply the same
                ' parsing as a synchronous caller.
                RaiseEvent times_KeyGrids_UpdateCompleted(Me, New times_KeyGrids_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns Boolean, unlike times_Pricing_Add, which returns a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_KeyGrids_Add", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            Dim results() As Object = Me.Invoke("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData})
            ' If results(0) is Nothing, CType yields False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Forwards with Nothing as the token.
            Me.times_KeyGrids_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_KeyGrids_AddOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_AddOperationCompleted = AddressOf Me.Ontimes_KeyGrids_AddOperationCompleted
            End If
            ' Sent with three arguments and no sGrid, unlike times_KeyGrids_Load and
            ' times_KeyGrids_Update.
            Me.InvokeAsync("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData}, Me.times_KeyGrids_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_KeyGrids_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is forwarded inside Results, together with Error and
                ' Cancelled.
                RaiseEvent times_KeyGrids_AddCompleted(Me, New times_KeyGrids_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Key grid entries are deleted by the string sKey, while pricing records are deleted by
        ''' the Long lID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_KeyGrids_Delete", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            Dim results() As Object = Me.Invoke("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey})
            ' If results(0) is Nothing, CType yields False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Forwards with Nothing as the token.
            Me.times_KeyGrids_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.times_KeyGrids_DeleteOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_DeleteOperationCompleted = AddressOf Me.Ontimes_KeyGrids_DeleteOperationCompleted
            End If
            ' The sKey sent here is the same string the caller holds; the proxy does not trim or
            ' normalize it.
            Me.InvokeAsync("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_KeyGrids_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_KeyGrids_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the Boolean result and the caller's token. It does not
                ' receive the sKey that was deleted unless that value was passed as userState.
                RaiseEvent times_KeyGrids_DeleteCompleted(Me, New times_KeyGrids_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-argument request as the other Headers operations, but sent to the keys
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Keys_Headers", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            Dim results() As Object = Me.Invoke("times_Keys_Headers", New Object() {sCode, sCodeID})
            ' If results(0) is Nothing, CType returns Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with Nothing as the token.
            Me.times_Keys_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Keys_HeadersOperationCompleted Is Nothing) Then
                Me.times_Keys_HeadersOperationCompleted = AddressOf Me.Ontimes_Keys_HeadersOperationCompleted
            End If
            ' Metadata comes from the synchronous times_Keys_Headers.
            Me.InvokeAsync("times_Keys_Headers", New Object() {sCode, sCodeID}, Me.times_Keys_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as received.
                RaiseEvent times_Keys_HeadersCompleted(Me, New times_Keys_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sKey has the same name as the parameter of times_KeyGrids_Delete, but it is sent to a
        ''' different operation, as the third child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.pricing-host.example/pserv/times_Keys_Load", RequestNamespace:="http://ws.pricing-host.example/pserv/", ResponseNamespace:="http://ws.pricing-host.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            Dim results() As Object = Me.Invoke("times_Keys_Load", New Object() {sCode, sCodeID, sKey})
            ' If results(0) is Nothing, CType returns Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Forwards with Nothing as the token.
            Me.times_Keys_LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.times_Keys_LoadOperationCompleted Is Nothing) Then
                ' The target method is passed to InvokeAsync as its callback, so it must take a
                ' single Object argument, like the other completion methods in this class.
                Me.times_Keys_LoadOperationCompleted = AddressOf Me.Ontimes_Keys_LoadOperationCompleted
            End If
            ' Metadata comes from the synchronous times_Keys_Load. The three-entry array must keep
            ' its order.
            Me.InvokeAsync("times_Keys_Load", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_LoadOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
