' Client-side SOAP proxy members that call remote password, pricing, key-grid and key operations,
' pass their arguments to the server and return the single value it sends back. Most operations
' have three parts: a blocking function built on Invoke, a pair of Async overloads built on
' InvokeAsync, and a private handler that turns the base class's InvokeCompletedEventArgs into an
' operation-specific Completed event. Each Async overload and its handler share a per-operation
' callback field, which is set on the first async call and reused after that. Async results reach
' callers only through the matching Completed event, so a reply that arrives with no subscriber is
' dropped. Each argument array lists values in the order of the declared parameters, because the
' serializer pairs them by position.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous Username call finishes. The base class posts this callback
        ''' through the SynchronizationContext captured when the call started, so on a UI thread the
        ''' handlers run on that thread rather than on the network thread.
        ''' </summary>
        Private Sub Ontimes_UsernameOperationCompleted(ByVal arg As Object)
            ' The event's backing delegate is Nothing while no handler is attached. Checking it
            ' first skips building event args that nobody would read, and the reply is discarded.
            If (Not (Me.times_UsernameCompletedEvent) Is Nothing) Then
                ' The callback registered with InvokeAsync receives an InvokeCompletedEventArgs,
                ' so the direct cast holds. It carries the results array, any error, the cancel
                ' flag and the caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values pass through unchanged. A failed or cancelled call still ends up
                ' here, so handlers must check Error and Cancelled before they trust Results.
                RaiseEvent times_UsernameCompleted(Me, New times_UsernameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SOAPAction is set to the attribute's first argument. Wrapped style with Literal use
        ''' sends sCode and sCodeID as plain child elements of a times_Password element in the
        ''' request namespace, with no SOAP encoding type attributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Password", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Password(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Invoke finds this method's SOAP metadata by the name passed here, so the string must
            ' match the method name exactly. It blocks until the reply arrives and throws a
            ' SoapException when the server returns a fault.
            Dim results() As Object = Me.Invoke("times_Password", New Object() {sCode, sCodeID})
            ' A wrapped response with one return value gives a one-element results array. A
            ' missing value arrives as Nothing, and CType leaves it as Nothing for a String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The Completed handler then has no token to tell overlapping
        ''' Password calls apart, and CancelAsync has no token to target.
        ''' </summary>
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_PasswordAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the callback delegate once per proxy instance and shares it with every later
        ''' Password call. The handler can only tell which call finished from UserState.
        ''' </summary>
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_PasswordOperationCompleted Is Nothing) Then
                Me.times_PasswordOperationCompleted = AddressOf Me.Ontimes_PasswordOperationCompleted
            End If
            ' InvokeAsync returns at once. Network errors and SOAP faults are not thrown here;
            ' they reach Ontimes_PasswordOperationCompleted through the Error property.
            Me.InvokeAsync("times_Password", New Object() {sCode, sCodeID}, Me.times_PasswordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the Password call; it follows the same path as the Username
        ''' handler above.
        ''' </summary>
        Private Sub Ontimes_PasswordOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the Password reply is discarded here.
            If (Not (Me.times_PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results in the Password-specific args type so that subscribers
                ' receive typed access to the string result.
                RaiseEvent times_PasswordCompleted(Me, New times_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding settings as times_Password. Only the action and the wrapper element name
        ''' differ, and the server uses both to route the request to the pricing-headers operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Takes the same two strings as times_Password and returns the server's string as it
            ' is, without parsing it here.
            Dim results() As Object = Me.Invoke("times_Pricing_Headers", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The same call with a Nothing userState, for callers that run only one headers request at
        ''' a time.
        ''' </summary>
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_Pricing_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The first async headers call on this instance creates the callback, and every later
            ' headers call reuses it.
            If (Me.times_Pricing_HeadersOperationCompleted Is Nothing) Then
                Me.times_Pricing_HeadersOperationCompleted = AddressOf Me.Ontimes_Pricing_HeadersOperationCompleted
            End If
            ' The argument array must stay {sCode, sCodeID} in this order to match the parameters
            ' of times_Pricing_Headers.
            Me.InvokeAsync("times_Pricing_Headers", New Object() {sCode, sCodeID}, Me.times_Pricing_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_HeadersOperationCompleted(ByVal arg As Object)
            ' Without a times_Pricing_HeadersCompleted subscriber, the result is lost.
            If (Not (Me.times_Pricing_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_HeadersCompleted(Me, New times_Pricing_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The binding adds a third child element, sNum, after sCode and sCodeID in the wrapped
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String) As String
            ' sNum is sent as text. For example, times_Pricing_Load("a", "b", "12") sends {"a",
            ' "b", "12"}, and this code treats "12" and "012" as different values.
            Dim results() As Object = Me.Invoke("times_Pricing_Load", New Object() {sCode, sCodeID, sNum})
            ' Returns the server's string as it is; Nothing comes back unchanged if the reply
            ' holds no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String)
            ' Forwards with a Nothing userState to the four-argument overload below.
            Me.times_Pricing_LoadAsync(sCode, sCodeID, sNum, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String, ByVal userState As Object)
            ' The callback is created lazily on the first call and kept for the life of the proxy.
            If (Me.times_Pricing_LoadOperationCompleted Is Nothing) Then
                Me.times_Pricing_LoadOperationCompleted = AddressOf Me.Ontimes_Pricing_LoadOperationCompleted
            End If
            ' The array order {sCode, sCodeID, sNum} mirrors times_Pricing_Load, so both paths
            ' send identical request bodies.
            Me.InvokeAsync("times_Pricing_Load", New Object() {sCode, sCodeID, sNum}, Me.times_Pricing_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_LoadOperationCompleted(ByVal arg As Object)
            ' The Load reply is dropped when nobody has subscribed to times_Pricing_LoadCompleted.
            If (Not (Me.times_Pricing_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_LoadCompleted(Me, New times_Pricing_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pricing_Add is the only call here that returns a Long, and it takes its record content
        ''' in sData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Long
            ' sData goes to the server as a single string element, and any structure inside it is
            ' left for the server to interpret.
            Dim results() As Object = Me.Invoke("times_Pricing_Add", New Object() {sCode, sCodeID, sData})
            ' CType unboxes the Long. If the reply holds no value, VB converts Nothing to 0, so
            ' this code cannot tell a zero result from a missing one.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Passes Nothing as userState, so concurrent Add calls cannot be matched to their
            ' returned Long values.
            Me.times_Pricing_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' This callback field belongs only to Add, so Add completions never reach another
            ' operation's handler.
            If (Me.times_Pricing_AddOperationCompleted Is Nothing) Then
                Me.times_Pricing_AddOperationCompleted = AddressOf Me.Ontimes_Pricing_AddOperationCompleted
            End If
            ' The same three values and order as the synchronous times_Pricing_Add.
            Me.InvokeAsync("times_Pricing_Add", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_AddOperationCompleted(ByVal arg As Object)
            ' The handler quits at once when times_Pricing_AddCompleted has no subscribers.
            If (Not (Me.times_Pricing_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) inside the typed args still holds the boxed Long from the server.
                RaiseEvent times_Pricing_AddCompleted(Me, New times_Pricing_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as times_Pricing_Add, but the result is a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' sData carries the whole updated content as one string, just as it does in Add.
            Dim results() As Object = Me.Invoke("times_Pricing_Update", New Object() {sCode, sCodeID, sData})
            ' CType converts a Nothing result to False, so a reply with no value reads the same as
            ' a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' The single-caller form, with a Nothing userState.
            Me.times_Pricing_UpdateAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The Update callback is created once and reused, like the other operations'
            ' callbacks.
            If (Me.times_Pricing_UpdateOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateOperationCompleted
            End If
            ' Errors arrive in the Completed event's Error property rather than as exceptions
            ' here.
            Me.InvokeAsync("times_Pricing_Update", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateOperationCompleted(ByVal arg As Object)
            ' Update completions with no listener are discarded.
            If (Not (Me.times_Pricing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_UpdateCompleted(Me, New times_Pricing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pricing_Delete identifies the record by a Long, lID, rather than by a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long) As Boolean
            ' lID is boxed into the array and written as an XML long; for example, 42 becomes the
            ' text 42 inside the lID element.
            Dim results() As Object = Me.Invoke("times_Pricing_Delete", New Object() {sCode, sCodeID, lID})
            ' A Nothing reply converts to False under CType, the same as an explicit failure.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long)
            ' Forwards to the overload that takes a userState, passing Nothing.
            Me.times_Pricing_DeleteAsync(sCode, sCodeID, lID, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long, ByVal userState As Object)
            ' The Delete callback is assigned on the first async call only.
            If (Me.times_Pricing_DeleteOperationCompleted Is Nothing) Then
                Me.times_Pricing_DeleteOperationCompleted = AddressOf Me.Ontimes_Pricing_DeleteOperationCompleted
            End If
            ' The array holds two strings and one boxed Long, in the declared parameter order.
            Me.InvokeAsync("times_Pricing_Delete", New Object() {sCode, sCodeID, lID}, Me.times_Pricing_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_DeleteOperationCompleted(ByVal arg As Object)
            ' No subscriber means the Delete outcome is never reported.
            If (Not (Me.times_Pricing_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_DeleteCompleted(Me, New times_Pricing_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends times_Pricing_UpdateNotes with two trailing string parameters, sTitle and sWho.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_UpdateNotesNew", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotesNew(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' Order matters: sTitle and sWho are both strings, so swapping them in this array
            ' would send each value under the other's element without any error.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho})
            ' Returns the server's Boolean; False also results when the reply holds no value.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String)
            ' Passes all six arguments with a Nothing userState.
            Me.times_Pricing_UpdateNotesNewAsync(sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            ' This callback field is separate from the one for times_Pricing_UpdateNotes, so the
            ' two note calls raise different events.
            If (Me.times_Pricing_UpdateNotesNewOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesNewOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesNewOperationCompleted
            End If
            ' The array matches the six-parameter order of the synchronous method exactly.
            Me.InvokeAsync("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho}, Me.times_Pricing_UpdateNotesNewOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesNewOperationCompleted(ByVal arg As Object)
            ' Completions are raised only when times_Pricing_UpdateNotesNewCompleted has
            ' subscribers.
            If (Not (Me.times_Pricing_UpdateNotesNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_UpdateNotesNewCompleted(Me, New times_Pricing_UpdateNotesNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same first four parameters as times_Pricing_UpdateNotesNew, without the title
        ''' and author values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_UpdateNotes", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotes(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long) As Boolean
            ' lAutoNum travels as an XML long beside the notes text.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum})
            ' Nothing converts to False, as in the other Boolean operations.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long)
            ' A convenience overload that passes a Nothing userState.
            Me.times_Pricing_UpdateNotesAsync(sCode, sCodeID, sNotes, lAutoNum, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal userState As Object)
            ' The callback is created lazily and kept for later UpdateNotes calls.
            If (Me.times_Pricing_UpdateNotesOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesOperationCompleted
            End If
            ' A fault or timeout reaches the Completed event's Error property and is not thrown
            ' here.
            Me.InvokeAsync("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum}, Me.times_Pricing_UpdateNotesOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesOperationCompleted(ByVal arg As Object)
            ' No listener means the result is dropped.
            If (Not (Me.times_Pricing_UpdateNotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_UpdateNotesCompleted(Me, New times_Pricing_UpdateNotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The key-grid calls use the same binding pattern as the pricing calls, with their own
        ''' action names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Like the other Headers calls, this one sends only sCode and sCodeID.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Headers", New Object() {sCode, sCodeID})
            ' The string is returned as it is; Nothing passes through when the reply holds no
            ' value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Passes Nothing as userState.
            Me.times_KeyGrids_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' This Headers callback is separate from the pricing and keys Headers callbacks.
            If (Me.times_KeyGrids_HeadersOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_HeadersOperationCompleted = AddressOf Me.Ontimes_KeyGrids_HeadersOperationCompleted
            End If
            ' The order {sCode, sCodeID} must match the synchronous method.
            Me.InvokeAsync("times_KeyGrids_Headers", New Object() {sCode, sCodeID}, Me.times_KeyGrids_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_HeadersOperationCompleted(ByVal arg As Object)
            ' If times_KeyGrids_HeadersCompleted has no subscribers, the result goes nowhere.
            If (Not (Me.times_KeyGrids_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_HeadersCompleted(Me, New times_KeyGrids_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sGrid selects the grid and is sent as the third wrapped element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String) As String
            ' For example, times_KeyGrids_Load("a", "b", "G1") sends {"a", "b", "G1"} and returns
            ' the server's string for that grid.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String)
            ' Forwards with a Nothing userState.
            Me.times_KeyGrids_LoadAsync(sCode, sCodeID, sGrid, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal userState As Object)
            ' The callback is built on the first async Load and reused after that.
            If (Me.times_KeyGrids_LoadOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_LoadOperationCompleted = AddressOf Me.Ontimes_KeyGrids_LoadOperationCompleted
            End If
            ' Carries the same three values as the synchronous Load.
            Me.InvokeAsync("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid}, Me.times_KeyGrids_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_LoadOperationCompleted(ByVal arg As Object)
            ' Load completions without listeners are discarded.
            If (Not (Me.times_KeyGrids_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_LoadCompleted(Me, New times_KeyGrids_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike times_Pricing_Update, this update returns a String rather than a Boolean, so
        ''' callers must not read its result as a success flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String) As String
            ' sGrid names the target and sData carries the new content, in that order.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData})
            ' A missing value comes back as Nothing, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String)
            ' Passes Nothing as userState.
            Me.times_KeyGrids_UpdateAsync(sCode, sCodeID, sGrid, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String, ByVal userState As Object)
            ' The Update callback is created once per proxy instance.
            If (Me.times_KeyGrids_UpdateOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_UpdateOperationCompleted = AddressOf Me.Ontimes_KeyGrids_UpdateOperationCompleted
            End If
            ' The four-value array must keep sGrid ahead of sData, because both are strings and a
            ' swap would go unnoticed.
            Me.InvokeAsync("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData}, Me.times_KeyGrids_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_UpdateOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned string is discarded.
            If (Not (Me.times_KeyGrids_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_UpdateCompleted(Me, New times_KeyGrids_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike times_Pricing_Add, which returns a Long, this Add returns only a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Sends the new grid content in sData.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData})
            ' A Nothing reply converts to False under CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Forwards with a Nothing userState.
            Me.times_KeyGrids_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The Add callback is assigned lazily on the first use.
            If (Me.times_KeyGrids_AddOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_AddOperationCompleted = AddressOf Me.Ontimes_KeyGrids_AddOperationCompleted
            End If
            ' Errors surface through the Completed event's Error property, not as exceptions here.
            Me.InvokeAsync("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData}, Me.times_KeyGrids_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_AddOperationCompleted(ByVal arg As Object)
            ' No listener means the Add result is not reported.
            If (Not (Me.times_KeyGrids_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_AddCompleted(Me, New times_KeyGrids_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' KeyGrids_Delete takes a string key, sKey, whereas times_Pricing_Delete takes a Long ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' sKey is sent as text in the third wrapped element.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey})
            ' Nothing converts to False, so a missing reply looks like a failed delete.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' The Nothing-userState form of the async Delete.
            Me.times_KeyGrids_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' The callback is created on the first async Delete and then reused.
            If (Me.times_KeyGrids_DeleteOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_DeleteOperationCompleted = AddressOf Me.Ontimes_KeyGrids_DeleteOperationCompleted
            End If
            ' The array order matches the synchronous Delete.
            Me.InvokeAsync("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_KeyGrids_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_DeleteOperationCompleted(ByVal arg As Object)
            ' Delete completions are discarded when no handler is attached.
            If (Not (Me.times_KeyGrids_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_DeleteCompleted(Me, New times_KeyGrids_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The key operations follow the same pattern as the pricing and key-grid calls, with their
        ''' own action names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Only sCode and sCodeID are sent.
            Dim results() As Object = Me.Invoke("times_Keys_Headers", New Object() {sCode, sCodeID})
            ' Returns the server's string unchanged, or Nothing when the reply holds no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Passes Nothing as userState.
            Me.times_Keys_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' This callback field is used only for Keys_Headers completions.
            If (Me.times_Keys_HeadersOperationCompleted Is Nothing) Then
                Me.times_Keys_HeadersOperationCompleted = AddressOf Me.Ontimes_Keys_HeadersOperationCompleted
            End If
            ' The array order must match the synchronous Keys_Headers method.
            Me.InvokeAsync("times_Keys_Headers", New Object() {sCode, sCodeID}, Me.times_Keys_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_HeadersOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the headers string is dropped.
            If (Not (Me.times_Keys_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_HeadersCompleted(Me, New times_Keys_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sKey names the key to load and follows sCode and sCodeID in the wrapped request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' Invoke blocks until the reply arrives and throws on a SOAP fault.
            Dim results() As Object = Me.Invoke("times_Keys_Load", New Object() {sCode, sCodeID, sKey})
            ' The result is the server's string, or Nothing when the reply holds no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Forwards with a Nothing userState, so overlapping Keys_Load calls cannot be told
            ' apart.
            Me.times_Keys_LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' The Keys_Load callback field is set on the first async call.
            If (Me.times_Keys_LoadOperationCompleted Is Nothing) Then
                Me.times_Keys_LoadOperationCompleted = AddressOf Me.Ontimes_Keys_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once, and the outcome is delivered later through the callback
            ' held in times_Keys_LoadOperationCompleted.
            Me.InvokeAsync("times_Keys_Load", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_LoadOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
