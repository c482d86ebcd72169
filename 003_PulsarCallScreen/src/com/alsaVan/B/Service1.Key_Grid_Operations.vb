' Wraps remote SOAP operations for pricing notes, key grids, keys and machine headers, so callers
' can run each one either blocking or in the background. Apart from the lone completion routine at
' the top, each operation follows one pattern. A blocking function hands its arguments, in
' declared order, to the base class Invoke and converts the first returned slot. Two Async
' overloads start the same call without waiting, and a private routine turns the finished call
' into a typed event. The only per-operation state is a completion delegate field, filled on the
' first background call and reused after that. Each event hands back the userState given at the
' start, so overlapping calls can be told apart.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when a background pricing delete finishes, through the delegate that was passed to
        ''' InvokeAsync; if no handler is attached, the result and any error are dropped without
        ''' notice.
        ''' </summary>
        Private Sub Ontimes_Pricing_DeleteOperationCompleted(ByVal arg As Object)
            ' Not binds more loosely than Is, so this tests that the event's backing delegate is
            ' not Nothing, meaning at least one handler is subscribed.
            If (Not (Me.times_Pricing_DeleteCompletedEvent) Is Nothing) Then
                ' The base class delivers its completion data as InvokeCompletedEventArgs, so this
                ' cast holds for calls started through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged into the
                ' operation's own args type, so a handler should check Error and Cancelled before
                ' using the result.
                RaiseEvent times_Pricing_DeleteCompleted(Me, New times_Pricing_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute sets the wire format. The first string is the SOATorbeRia header, and the
        ''' namespaces qualify the request and response elements, so each must match what the
        ''' service publishes or the server rejects the call. With wrapped literal style the Visual
        ''' Basic parameter names become the XML element names, so renaming sCode or lAutoNum
        ''' changes what the service receives while everything still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Pricing_UpdateNotesNew", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotesNew(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' Invoke finds the SOAP attribute by this method-name string, so it must match the
            ' function's name exactly; a mismatch still compiles but fails at run time, and a SOAP
            ' fault surfaces here as an exception.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho})
            ' Slot 0 holds the return value; if it is Nothing, VB's CType yields False rather than
            ' throwing, so False can mean either a refusal or no value.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Shorthand overload that passes Nothing as userState, so its completion event cannot be
        ''' told apart from other calls started the same way.
        ''' </summary>
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String)
            ' Delegates to the full overload so the delegate setup lives in one place.
            Me.times_Pricing_UpdateNotesNewAsync(sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState reaches the completion event untouched and can be given to CancelAsync to
        ''' cancel this call alone.
        ''' </summary>
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            ' The delegate is built once per instance; it must exist before InvokeAsync, because
            ' the field's current value is what gets passed.
            If (Me.times_Pricing_UpdateNotesNewOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesNewOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesNewOperationCompleted
            End If
            ' Returns at once; the result comes back later through the callback, on the
            ' synchronization context captured when the call started, such as a forms UI thread.
            Me.InvokeAsync("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho}, Me.times_Pricing_UpdateNotesNewOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesNewOperationCompleted(ByVal arg As Object)
            ' With no subscriber the outcome is discarded, so a failed background update goes
            ' unnoticed unless a handler is attached first.
            If (Not (Me.times_Pricing_UpdateNotesNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args keep the original userState, letting one handler serve several
                ' pending note updates.
                RaiseEvent times_Pricing_UpdateNotesNewCompleted(Me, New times_Pricing_UpdateNotesNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a separate service operation with its own SOATorbeRia, not an overload of
        ''' times_Pricing_UpdateNotesNew. It sends no sTitle or sWho, so nothing about those two
        ''' values reaches the service through it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Pricing_UpdateNotes", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotes(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long) As Boolean
            ' Builds a four-element array whose order must match the parameter list, since the
            ' base class pairs values with parameters by position.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum})
            ' As with the longer variant, a Nothing slot converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' No-state overload; useful when only one notes update is outstanding at a time.
        ''' </summary>
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long)
            Me.times_Pricing_UpdateNotesAsync(sCode, sCodeID, sNotes, lAutoNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same flow as the six-argument version, but wired to its own delegate field and event.
        ''' </summary>
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal userState As Object)
            If (Me.times_Pricing_UpdateNotesOperationCompleted Is Nothing) Then
                ' Binding the delegate lazily means instances that never call this operation
                ' asynchronously never create it.
                Me.times_Pricing_UpdateNotesOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesOperationCompleted
            End If
            Me.InvokeAsync("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum}, Me.times_Pricing_UpdateNotesOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesOperationCompleted(ByVal arg As Object)
            ' The same subscriber check as the other routines: nothing is raised when no one is
            ' listening.
            If (Not (Me.times_Pricing_UpdateNotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState lets a handler match this completion to the call that started it.
                RaiseEvent times_Pricing_UpdateNotesCompleted(Me, New times_Pricing_UpdateNotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a string for a code pair with no further selector; this proxy does no parsing,
        ''' so callers interpret the content themselves.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_KeyGrids_Headers", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two values only, code then ID, in that order.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Headers", New Object() {sCode, sCodeID})
            ' CType on a Nothing slot gives Nothing, not an empty string, so callers should test
            ' for Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Passes Nothing as userState; see the full overload for the shared flow.
            Me.times_KeyGrids_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Each operation has its own delegate field, so completions never cross from one
            ' operation's event to another.
            If (Me.times_KeyGrids_HeadersOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_HeadersOperationCompleted = AddressOf Me.Ontimes_KeyGrids_HeadersOperationCompleted
            End If
            ' Returns before the request is sent and answered; the string arrives in the
            ' completion event's args.
            Me.InvokeAsync("times_KeyGrids_Headers", New Object() {sCode, sCodeID}, Me.times_KeyGrids_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_HeadersOperationCompleted(ByVal arg As Object)
            ' A missing subscriber silently drops the headers result.
            If (Not (Me.times_KeyGrids_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed whole; the typed args class is what exposes it to handlers.
                RaiseEvent times_KeyGrids_HeadersCompleted(Me, New times_KeyGrids_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loads one grid's data as a string, selected by sGrid on top of the code pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_KeyGrids_Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String) As String
            ' sGrid is the third element; swapping it with sCodeID would still compile yet ask the
            ' service for different data.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid})
            ' A Nothing slot reaches the caller as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String)
            ' No-state shorthand for the load call.
            Me.times_KeyGrids_LoadAsync(sCode, sCodeID, sGrid, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal userState As Object)
            ' The delegate is created on the first background load and reused by every later one
            ' on this instance.
            If (Me.times_KeyGrids_LoadOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_LoadOperationCompleted = AddressOf Me.Ontimes_KeyGrids_LoadOperationCompleted
            End If
            ' The name string ties this call to the load operation's attribute.
            Me.InvokeAsync("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid}, Me.times_KeyGrids_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_LoadOperationCompleted(ByVal arg As Object)
            ' The event fires only when a handler is attached.
            If (Not (Me.times_KeyGrids_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_LoadCompleted(Me, New times_KeyGrids_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends replacement data for one grid and returns the service's reply as a string, unlike
        ''' the Add and Delete calls, which return Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_KeyGrids_Update", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String) As String
            ' Order is code, ID, grid, data; the wrapped request uses that same element order.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData})
            ' The reply string is passed through without any check.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String)
            ' Passes Nothing for userState.
            Me.times_KeyGrids_UpdateAsync(sCode, sCodeID, sGrid, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String, ByVal userState As Object)
            ' Created once, then reused for every background grid update.
            If (Me.times_KeyGrids_UpdateOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_UpdateOperationCompleted = AddressOf Me.Ontimes_KeyGrids_UpdateOperationCompleted
            End If
            ' Several updates can be in flight at once; distinct userState values let the handler
            ' pair each reply with its request.
            Me.InvokeAsync("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData}, Me.times_KeyGrids_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_UpdateOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the update outcome and any fault are lost.
            If (Not (Me.times_KeyGrids_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_UpdateCompleted(Me, New times_KeyGrids_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds grid data for a code pair; unlike Update it takes no grid name, and it returns a
        ''' Boolean instead of a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_KeyGrids_Add", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Three values, with sData last.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData})
            ' A Nothing slot converts to False, the same as a refusal.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Shorthand passing Nothing as userState.
            Me.times_KeyGrids_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate is created the first time it is needed.
            If (Me.times_KeyGrids_AddOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_AddOperationCompleted = AddressOf Me.Ontimes_KeyGrids_AddOperationCompleted
            End If
            ' The completion goes to the add routine below, not to the key-record add.
            Me.InvokeAsync("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData}, Me.times_KeyGrids_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_AddOperationCompleted(ByVal arg As Object)
            ' The add result is raised only to existing subscribers.
            If (Not (Me.times_KeyGrids_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_AddCompleted(Me, New times_KeyGrids_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletes by sKey within a code pair; the Boolean reports the service's answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_KeyGrids_Delete", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' The key is the third value, after the code pair.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey})
            ' False can come either from the service or from a Nothing slot.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' No-state overload.
            Me.times_KeyGrids_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' This delegate field is separate from the one times_Keys_Delete uses, so the two
            ' delete events never mix.
            If (Me.times_KeyGrids_DeleteOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_DeleteOperationCompleted = AddressOf Me.Ontimes_KeyGrids_DeleteOperationCompleted
            End If
            ' The name string is what separates this call from times_Keys_Delete, which has the
            ' same parameters.
            Me.InvokeAsync("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_KeyGrids_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_DeleteOperationCompleted(ByVal arg As Object)
            ' With no handler, a failed background delete is not reported.
            If (Not (Me.times_KeyGrids_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_DeleteCompleted(Me, New times_KeyGrids_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Header fetch for key records, with the same inputs and return type as
        ''' times_KeyGrids_Headers but a different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Keys_Headers", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two values, code then ID.
            Dim results() As Object = Me.Invoke("times_Keys_Headers", New Object() {sCode, sCodeID})
            ' A Nothing slot reaches the caller as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Passes Nothing as userState.
            Me.times_Keys_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Lazy, one-time delegate setup for this operation.
            If (Me.times_Keys_HeadersOperationCompleted Is Nothing) Then
                Me.times_Keys_HeadersOperationCompleted = AddressOf Me.Ontimes_Keys_HeadersOperationCompleted
            End If
            ' Returns immediately; the headers string arrives in the completion event.
            Me.InvokeAsync("times_Keys_Headers", New Object() {sCode, sCodeID}, Me.times_Keys_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_HeadersOperationCompleted(ByVal arg As Object)
            ' The event is raised only if someone has subscribed.
            If (Not (Me.times_Keys_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_HeadersCompleted(Me, New times_Keys_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loads one key record as a string, selected by sKey.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Keys_Load", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' sKey goes third; the order must follow the parameter list.
            Dim results() As Object = Me.Invoke("times_Keys_Load", New Object() {sCode, sCodeID, sKey})
            ' A Nothing slot becomes Nothing for the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Shorthand with no userState.
            Me.times_Keys_LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Built once per instance, then reused.
            If (Me.times_Keys_LoadOperationCompleted Is Nothing) Then
                Me.times_Keys_LoadOperationCompleted = AddressOf Me.Ontimes_Keys_LoadOperationCompleted
            End If
            ' Posts the load and returns without waiting.
            Me.InvokeAsync("times_Keys_Load", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_LoadOperationCompleted(ByVal arg As Object)
            ' Silently skips raising the event when there are no handlers.
            If (Not (Me.times_Keys_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_LoadCompleted(Me, New times_Keys_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds a key record from sData and returns the service's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Keys_Add", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Code, ID, then the data string.
            Dim results() As Object = Me.Invoke("times_Keys_Add", New Object() {sCode, sCodeID, sData})
            ' A Nothing slot becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Passes Nothing as userState.
            Me.times_Keys_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' This field belongs only to the key add operation.
            If (Me.times_Keys_AddOperationCompleted Is Nothing) Then
                Me.times_Keys_AddOperationCompleted = AddressOf Me.Ontimes_Keys_AddOperationCompleted
            End If
            ' The completion reaches the routine below through the stored delegate.
            Me.InvokeAsync("times_Keys_Add", New Object() {sCode, sCodeID, sData}, Me.times_Keys_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_AddOperationCompleted(ByVal arg As Object)
            ' Nothing is raised without a subscriber.
            If (Not (Me.times_Keys_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_AddCompleted(Me, New times_Keys_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updates a key record; note that sData comes before sName here, and the reply is a
        ''' string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Keys_Update", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String) As String
            ' The array keeps sData before sName; swapping the two would send each value under the
            ' other's element name.
            Dim results() As Object = Me.Invoke("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName})
            ' The reply string is handed back without any check.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String)
            ' Shorthand with no userState.
            Me.times_Keys_UpdateAsync(sCode, sCodeID, sData, sName, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String, ByVal userState As Object)
            ' The delegate is created on the first background update.
            If (Me.times_Keys_UpdateOperationCompleted Is Nothing) Then
                Me.times_Keys_UpdateOperationCompleted = AddressOf Me.Ontimes_Keys_UpdateOperationCompleted
            End If
            Me.InvokeAsync("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName}, Me.times_Keys_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_UpdateOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the update outcome is discarded.
            If (Not (Me.times_Keys_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_UpdateCompleted(Me, New times_Keys_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same shape as times_KeyGrids_Delete but a different SOATorbeRia, so mixing
        ''' up the two method names sends the delete to the other table of records.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Keys_Delete", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' Same positions as times_KeyGrids_Delete: code, ID, key.
            Dim results() As Object = Me.Invoke("times_Keys_Delete", New Object() {sCode, sCodeID, sKey})
            ' False may mean a refusal or a Nothing slot.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Passes Nothing as userState.
            Me.times_Keys_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Each delete variant keeps its own delegate field.
            If (Me.times_Keys_DeleteOperationCompleted Is Nothing) Then
                Me.times_Keys_DeleteOperationCompleted = AddressOf Me.Ontimes_Keys_DeleteOperationCompleted
            End If
            ' This name string is what routes the call to the key delete.
            Me.InvokeAsync("times_Keys_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_DeleteOperationCompleted(ByVal arg As Object)
            ' A failure is reported only to attached handlers.
            If (Not (Me.times_Keys_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_DeleteCompleted(Me, New times_Keys_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches machine header data as a string for a code pair; only the call side of this
        ''' operation appears here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pserv/times_Prog_Machines_Headers", RequestNamespace:="http://wser.telsania.example/pserv/", ResponseNamespace:="http://wser.telsania.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Prog_Machines_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two values, code then ID.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Headers", New Object() {sCode, sCodeID})
            ' A Nothing slot becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Shorthand passing Nothing as userState.
            Me.times_Prog_Machines_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The completion delegate is created once and points at
            ' Ontimes_Prog_Machines_HeadersOperationCompleted.
            If (Me.times_Prog_Machines_HeadersOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_HeadersOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_HeadersOperationCompleted
            End If
            ' Returns at once; the result is delivered through that delegate.
            Me.InvokeAsync("times_Prog_Machines_Headers", New Object() {sCode, sCodeID}, Me.times_Prog_Machines_HeadersOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
