' Client-side wrappers for remote SOAP operations on pricing notes, key grids, keys and machine
' headers, all sending the same sCode and sCodeID pair first. Each operation follows one pattern:
' a blocking function built on Invoke, two Async overloads built on InvokeAsync (the shorter one
' passes Nothing as user state), and a private completion handler that turns
' InvokeCompletedEventArgs into a typed Completed event. The per-operation delegate fields are
' filled on first async use and then reused. Both Invoke and InvokeAsync find the operation by its
' string name among this class's attributed methods, so those strings must keep matching the
' method names.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous pricing Delete call finishes. InvokeAsync hands over the
        ''' completion data as a plain Object, so it is cast back before the typed event is built.
        ''' </summary>
        Private Sub Ontimes_Pricing_DeleteOperationCompleted(ByVal arg As Object)
            ' VB creates the XEvent field as the hidden backing delegate of a declared event.
            ' Testing it for Nothing skips building event args when no handler is attached.
            If (Not (Me.times_Pricing_DeleteCompletedEvent) Is Nothing) Then
                ' The cast holds only while InvokeAsync is the caller; any other argument type
                ' would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. A failed or
                ' cancelled call reaches handlers as Error or Cancelled, not as an exception here,
                ' so handlers must check those before reading a result.
                RaiseEvent times_Pricing_DeleteCompleted(Me, New times_Pricing_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute binds this method to one remote operation. Its first value is sent as the
        ''' SOAPAction header. Literal use with Wrapped style serializes the arguments as child
        ''' elements of one wrapper element, named after the method, in the request namespace; the
        ''' reply is read the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_UpdateNotesNew", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotesNew(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' Invoke serializes the array positionally against this method's declared parameters:
            ' sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho. Reordering either list silently
            ' swaps values on the wire. A SOAP fault from the server is thrown from this line.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho})
            ' Slot 0 holds the deserialized return value. Under Option Strict Off, CType of a
            ' Nothing slot to Boolean yields False rather than failing.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as user state leaves this call with no token that a handler could use to
        ''' tell it apart from other pending calls of the same operation.
        ''' </summary>
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String)
            Me.times_Pricing_UpdateNotesNewAsync(sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            ' The completion delegate is created once and kept in a field, so later calls reuse
            ' it. Two threads racing here would only assign equivalent delegates.
            If (Me.times_Pricing_UpdateNotesNewOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesNewOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesNewOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or an error arrives, the stored delegate
            ' runs on the synchronization context captured at call time (for a UI thread, that
            ' thread), carrying userState back.
            Me.InvokeAsync("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho}, Me.times_Pricing_UpdateNotesNewOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesNewOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: with no subscriber, the result is dropped and
            ' nothing else happens.
            If (Not (Me.times_Pricing_UpdateNotesNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Boolean reply inside Results, with Error set instead when
                ' the call failed.
                RaiseEvent times_Pricing_UpdateNotesNewCompleted(Me, New times_Pricing_UpdateNotesNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four-argument sibling of UpdateNotesNew. It uses its own SOAPAction and wrapper
        ''' element, so the two remain separate remote operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_UpdateNotes", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotes(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long) As Boolean
            ' For example, ("A", "7", "text", 12) is sent as four elements in exactly that order;
            ' lAutoNum travels as a 64-bit integer.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum})
            ' The reply is a single Boolean taken from the first result slot.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Delegates to the full overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long)
            Me.times_Pricing_UpdateNotesAsync(sCode, sCodeID, sNotes, lAutoNum, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal userState As Object)
            ' Lazily fills the field that is passed to InvokeAsync below. The same field is reused
            ' for every later UpdateNotes call on this instance.
            If (Me.times_Pricing_UpdateNotesOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesOperationCompleted
            End If
            ' The name string must equal the attributed method above; otherwise InvokeAsync cannot
            ' find the operation metadata, and the failure would appear in the completion data or
            ' as an exception.
            Me.InvokeAsync("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum}, Me.times_Pricing_UpdateNotesOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesOperationCompleted(ByVal arg As Object)
            ' Skips the event entirely when no code has subscribed to UpdateNotesCompleted.
            If (Not (Me.times_Pricing_UpdateNotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_UpdateNotesCompleted(Me, New times_Pricing_UpdateNotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Header operations take only the code pair and return text, unlike Add and Delete, which
        ''' return a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two arguments, in the order sCode then sCodeID.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Headers", New Object() {sCode, sCodeID})
            ' Casting a Nothing slot to String under Option Strict Off gives Nothing, so callers
            ' should handle a null header string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Shorthand that passes no user state.
            Me.times_KeyGrids_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' First async call creates the delegate; later calls find it already set.
            If (Me.times_KeyGrids_HeadersOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_HeadersOperationCompleted = AddressOf Me.Ontimes_KeyGrids_HeadersOperationCompleted
            End If
            ' The same two-element argument order as the blocking version, so both paths produce
            ' identical requests.
            Me.InvokeAsync("times_KeyGrids_Headers", New Object() {sCode, sCodeID}, Me.times_KeyGrids_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_HeadersOperationCompleted(ByVal arg As Object)
            ' No allocation of event args happens without a subscriber.
            If (Not (Me.times_KeyGrids_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply stays boxed in Results until a typed args class exposes it.
                RaiseEvent times_KeyGrids_HeadersCompleted(Me, New times_KeyGrids_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loading a grid adds sGrid as a third argument after the code pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String) As String
            ' Argument order sCode, sCodeID, sGrid must match the declared parameters because
            ' serialization is positional.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid})
            ' The loaded grid content comes back as one String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String)
            ' Forwards with Nothing so the caller does not need a state object.
            Me.times_KeyGrids_LoadAsync(sCode, sCodeID, sGrid, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal userState As Object)
            ' Delegate is cached per operation, not shared across operations, so each Completed
            ' event is raised only for its own calls.
            If (Me.times_KeyGrids_LoadOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_LoadOperationCompleted = AddressOf Me.Ontimes_KeyGrids_LoadOperationCompleted
            End If
            ' Non-blocking counterpart of times_KeyGrids_Load.
            Me.InvokeAsync("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid}, Me.times_KeyGrids_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_LoadOperationCompleted(ByVal arg As Object)
            ' Guards against raising an event with no listeners.
            If (Not (Me.times_KeyGrids_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_LoadCompleted(Me, New times_KeyGrids_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Updating a grid sends the grid name and its data, and returns a String rather than a
        ''' success flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String) As String
            ' For example, ("A", "1", "G", "rows") is sent as four wrapped elements in that order;
            ' swapping sGrid and sData would send the data under the grid element.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData})
            ' The server's String reply is returned as-is, with no parsing here.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String)
            ' Calls the state-taking overload with Nothing.
            Me.times_KeyGrids_UpdateAsync(sCode, sCodeID, sGrid, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String, ByVal userState As Object)
            ' Fills the cached completion delegate on the first asynchronous update.
            If (Me.times_KeyGrids_UpdateOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_UpdateOperationCompleted = AddressOf Me.Ontimes_KeyGrids_UpdateOperationCompleted
            End If
            ' userState rides along untouched and is returned in the completed event args.
            Me.InvokeAsync("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData}, Me.times_KeyGrids_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_UpdateOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field before building args.
            If (Not (Me.times_KeyGrids_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_UpdateCompleted(Me, New times_KeyGrids_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adding a grid entry sends only the code pair and sData; no grid name is passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Three arguments in signature order: sCode, sCodeID, sData.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData})
            ' A Nothing slot would cast to False, which looks the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' No-state overload.
            Me.times_KeyGrids_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' Completion delegate is cached after the first call.
            If (Me.times_KeyGrids_AddOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_AddOperationCompleted = AddressOf Me.Ontimes_KeyGrids_AddOperationCompleted
            End If
            ' Returns before the server answers; the result comes only through
            ' times_KeyGrids_AddCompleted.
            Me.InvokeAsync("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData}, Me.times_KeyGrids_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_AddOperationCompleted(ByVal arg As Object)
            ' Same guard as the other completion handlers.
            If (Not (Me.times_KeyGrids_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_AddCompleted(Me, New times_KeyGrids_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deleting a grid entry identifies it by sKey, with the code pair first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' The key is the third serialized element.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey})
            ' Boolean outcome from the first result slot.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Forwards with a Nothing user state.
            Me.times_KeyGrids_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Lazy one-time creation of the completion delegate for deletes.
            If (Me.times_KeyGrids_DeleteOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_DeleteOperationCompleted = AddressOf Me.Ontimes_KeyGrids_DeleteOperationCompleted
            End If
            ' Argument order matches the blocking times_KeyGrids_Delete.
            Me.InvokeAsync("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_KeyGrids_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_DeleteOperationCompleted(ByVal arg As Object)
            ' Delete results are discarded when no handler is attached.
            If (Not (Me.times_KeyGrids_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_DeleteCompleted(Me, New times_KeyGrids_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Key headers, like grid headers, need only the code pair and return a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two-element argument array: sCode, sCodeID.
            Dim results() As Object = Me.Invoke("times_Keys_Headers", New Object() {sCode, sCodeID})
            ' A Nothing reply stays Nothing after the String cast.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Shorthand with no user state.
            Me.times_Keys_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' First use creates the delegate; later calls reuse it.
            If (Me.times_Keys_HeadersOperationCompleted Is Nothing) Then
                Me.times_Keys_HeadersOperationCompleted = AddressOf Me.Ontimes_Keys_HeadersOperationCompleted
            End If
            ' The result arrives later through times_Keys_HeadersCompleted.
            Me.InvokeAsync("times_Keys_Headers", New Object() {sCode, sCodeID}, Me.times_Keys_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_HeadersOperationCompleted(ByVal arg As Object)
            ' Event args are built only when someone listens.
            If (Not (Me.times_Keys_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_HeadersCompleted(Me, New times_Keys_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loading one key sends sKey as the third element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' Order sCode, sCodeID, sKey must stay aligned with the declared parameters.
            Dim results() As Object = Me.Invoke("times_Keys_Load", New Object() {sCode, sCodeID, sKey})
            ' The key's data is returned as one String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Passes Nothing as state.
            Me.times_Keys_LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Caches the completion delegate for key loads.
            If (Me.times_Keys_LoadOperationCompleted Is Nothing) Then
                Me.times_Keys_LoadOperationCompleted = AddressOf Me.Ontimes_Keys_LoadOperationCompleted
            End If
            ' Non-blocking variant with the same three arguments.
            Me.InvokeAsync("times_Keys_Load", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_LoadOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.times_Keys_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_LoadCompleted(Me, New times_Keys_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adding a key sends the code pair and sData and gets a Boolean back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' sData is the third element, as in times_KeyGrids_Add.
            Dim results() As Object = Me.Invoke("times_Keys_Add", New Object() {sCode, sCodeID, sData})
            ' A Nothing slot casts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' No-state shorthand.
            Me.times_Keys_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The cached delegate is shared by every times_Keys_AddAsync call on this instance.
            If (Me.times_Keys_AddOperationCompleted Is Nothing) Then
                Me.times_Keys_AddOperationCompleted = AddressOf Me.Ontimes_Keys_AddOperationCompleted
            End If
            ' Same argument order as the blocking call.
            Me.InvokeAsync("times_Keys_Add", New Object() {sCode, sCodeID, sData}, Me.times_Keys_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_AddOperationCompleted(ByVal arg As Object)
            ' Guard on the event backing field.
            If (Not (Me.times_Keys_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_AddCompleted(Me, New times_Keys_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here sData precedes sName in both the signature and the argument array. Callers used to
        ''' grid updates, where the grid name comes first, must keep this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String) As String
            ' For example, ("A", "1", "payload", "K1") sends sData = "payload" and sName = "K1".
            Dim results() As Object = Me.Invoke("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName})
            ' String reply, returned without parsing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String)
            ' Forwards with a Nothing user state.
            Me.times_Keys_UpdateAsync(sCode, sCodeID, sData, sName, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String, ByVal userState As Object)
            ' Creates the update completion delegate once.
            If (Me.times_Keys_UpdateOperationCompleted Is Nothing) Then
                Me.times_Keys_UpdateOperationCompleted = AddressOf Me.Ontimes_Keys_UpdateOperationCompleted
            End If
            ' userState is returned unchanged in times_Keys_UpdateCompleted.
            Me.InvokeAsync("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName}, Me.times_Keys_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_UpdateOperationCompleted(ByVal arg As Object)
            ' No listeners means no event args are built.
            If (Not (Me.times_Keys_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_UpdateCompleted(Me, New times_Keys_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deleting a key identifies it by sKey, with the code pair first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' Three elements: sCode, sCodeID, sKey.
            Dim results() As Object = Me.Invoke("times_Keys_Delete", New Object() {sCode, sCodeID, sKey})
            ' Boolean outcome; a Nothing slot reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Shorthand that passes no state.
            Me.times_Keys_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Lazy, reused delegate for key deletes.
            If (Me.times_Keys_DeleteOperationCompleted Is Nothing) Then
                Me.times_Keys_DeleteOperationCompleted = AddressOf Me.Ontimes_Keys_DeleteOperationCompleted
            End If
            ' The result arrives through times_Keys_DeleteCompleted.
            Me.InvokeAsync("times_Keys_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_DeleteOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.times_Keys_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_DeleteCompleted(Me, New times_Keys_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Machine headers follow the same two-argument, String-returning shape as the other header
        ''' operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Prog_Machines_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Prog_Machines_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Serializes sCode then sCodeID.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Headers", New Object() {sCode, sCodeID})
            ' A Nothing reply stays Nothing after the cast.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with a Nothing user state.
            Me.times_Prog_Machines_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' AddressOf binds to this class's private handler for machine headers, created once
            ' and then reused.
            If (Me.times_Prog_Machines_HeadersOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_HeadersOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_HeadersOperationCompleted
            End If
            ' InvokeAsync finds the attributed method above by this name. The stored delegate
            ' raises the machine-header Completed event when the reply arrives.
            Me.InvokeAsync("times_Prog_Machines_Headers", New Object() {sCode, sCodeID}, Me.times_Prog_Machines_HeadersOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
