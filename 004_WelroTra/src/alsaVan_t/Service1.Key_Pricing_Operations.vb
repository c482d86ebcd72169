' Wraps remote SOAP operations on pricing records, key grids, keys and machine headers as methods
' of the Service1 client proxy, each addressed by a fixed operation name and a fixed argument
' order. Each synchronous method packs its arguments into an Object array, blocks in Invoke until
' the reply arrives, and converts element 0 of the returned array to Boolean or String. Each
' asynchronous operation starts at a short overload that forwards to a full overload adding
' userState. The full overload stores one callback delegate per operation on first use and then
' starts InvokeAsync. When a call ends, the matching private handler unpacks
' InvokeCompletedEventArgs and raises that operation's Completed event with the results, error,
' cancellation flag and userState.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and kept in the
            ' field, so later calls reuse the same delegate instead of allocating a new one each
            ' time.
            If (Me.times_Pricing_AddOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance's handler, so the completion is reported to the
                ' subscribers of the same proxy that started the call.
                Me.times_Pricing_AddOperationCompleted = AddressOf Me.Ontimes_Pricing_AddOperationCompleted
            End If
            ' InvokeAsync returns at once. The operation name must match a method of this class
            ' that carries the SOAP method attribute, because the proxy looks up the request
            ' layout by that name. The three values are sent in this array order, so the order
            ' must stay in step with that method's parameter list.
            Me.InvokeAsync("times_Pricing_Add", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion of each times_Pricing_Add request started by this proxy. arg is
        ''' typed Object because the callback delegate takes a single Object parameter.
        ''' </summary>
        Private Sub Ontimes_Pricing_AddOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field so that no event-args object is built when no
            ' handler is subscribed. RaiseEvent alone would also do nothing in that case.
            If (Not (Me.times_Pricing_AddCompletedEvent) Is Nothing) Then
                ' The cast is needed because the callback hands over Object. Any other argument
                ' type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation-specific
                ' args. This lets a handler tell a failed or cancelled call from a finished one
                ' and match it to the userState it passed in.
                RaiseEvent times_Pricing_AddCompleted(Me, New times_Pricing_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Blocks the calling thread until the server replies. A SOAP fault or a transport
            ' failure surfaces as an exception from Invoke rather than as a return value. The
            ' wrapped parameter style takes the request element names from the parameter names, so
            ' renaming sCode, sCodeID or sData changes the message on the wire.
            Dim results() As Object = Me.Invoke("times_Pricing_Update", New Object() {sCode, sCodeID, sData})
            ' The reply's single return value sits at index 0. CType turns it into Boolean, and if
            ' that element were Nothing the conversion would give False instead of throwing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Passing Nothing as userState leaves all the work to the full overload. Callers that
            ' need to tell several pending Update calls apart in their handler must use the
            ' four-argument overload instead.
            Me.times_Pricing_UpdateAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' This is the same lazy setup as the other operations: the field stays filled for the
            ' life of this proxy, so the body runs at most once per instance.
            If (Me.times_Pricing_UpdateOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateOperationCompleted
            End If
            ' For example, times_Pricing_UpdateAsync("c", "i", "d") arrives here with userState
            ' Nothing and sends {"c", "i", "d"} under the operation name times_Pricing_Update. The
            ' Boolean result later reaches subscribers through times_Pricing_UpdateCompleted.
            Me.InvokeAsync("times_Pricing_Update", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the update request ends, whether it succeeded, failed or was cancelled. All
        ''' three outcomes go through the same event and are told apart only by the args.
        ''' </summary>
        Private Sub Ontimes_Pricing_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check Error and Cancelled on the args before trusting the result,
                ' because this line raises the event in every outcome.
                RaiseEvent times_Pricing_UpdateCompleted(Me, New times_Pricing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long) As Boolean
            ' lID is a Long, so it travels as a 64-bit integer alongside the two strings. Because
            ' the array mixes String and Long values, it is typed Object().
            Dim results() As Object = Me.Invoke("times_Pricing_Delete", New Object() {sCode, sCodeID, lID})
            ' A true or false answer from the server comes back as element 0 and is returned
            ' unchanged after the Boolean conversion.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long)
            ' Returns immediately. The outcome is visible only through
            ' times_Pricing_DeleteCompleted, and a handler attached after the call has already
            ' completed will not see it.
            Me.times_Pricing_DeleteAsync(sCode, sCodeID, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.times_Pricing_DeleteOperationCompleted Is Nothing) Then
                Me.times_Pricing_DeleteOperationCompleted = AddressOf Me.Ontimes_Pricing_DeleteOperationCompleted
            End If
            ' Keeps lID in the third slot, matching the synchronous Delete, so the server receives
            ' the same request layout on either path.
            Me.InvokeAsync("times_Pricing_Delete", New Object() {sCode, sCodeID, lID}, Me.times_Pricing_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_DeleteOperationCompleted(ByVal arg As Object)
            ' If no handler is attached when the call completes, the result is dropped without
            ' notice, including any error the call produced.
            If (Not (Me.times_Pricing_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_DeleteCompleted(Me, New times_Pricing_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_UpdateNotesNew", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotesNew(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' Six values are packed in declared order: sCode, sCodeID, sNotes, lAutoNum, sTitle,
            ' sWho. Adding a parameter means changing this array, the method signature and both
            ' asynchronous overloads together.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String)
            Me.times_Pricing_UpdateNotesNewAsync(sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_UpdateNotesNewAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            ' Each operation has its own delegate field, so UpdateNotesNew and UpdateNotes
            ' completions never share a handler even though their arguments overlap.
            If (Me.times_Pricing_UpdateNotesNewOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesNewOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesNewOperationCompleted
            End If
            ' This operation name differs from times_Pricing_UpdateNotes only by its suffix.
            ' Exchanging the two would send a six-item array to the four-parameter operation,
            ' which would not match its layout.
            Me.InvokeAsync("times_Pricing_UpdateNotesNew", New Object() {sCode, sCodeID, sNotes, lAutoNum, sTitle, sWho}, Me.times_Pricing_UpdateNotesNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the six-argument notes update. It raises
        ''' times_Pricing_UpdateNotesNewCompleted and no other event.
        ''' </summary>
        Private Sub Ontimes_Pricing_UpdateNotesNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_UpdateNotesNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args receive invokeArgs.Results, the whole result array, not just the
                ' Boolean. Reading element 0 is left to the args class.
                RaiseEvent times_Pricing_UpdateNotesNewCompleted(Me, New times_Pricing_UpdateNotesNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Pricing_UpdateNotes", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_UpdateNotes(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long) As Boolean
            ' This is the same notes operation as the New variant but without sTitle and sWho, so
            ' the array holds four items with lAutoNum last.
            Dim results() As Object = Me.Invoke("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long)
            Me.times_Pricing_UpdateNotesAsync(sCode, sCodeID, sNotes, lAutoNum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_UpdateNotesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNotes As String, ByVal lAutoNum As Long, ByVal userState As Object)
            ' The field is per operation, so starting an UpdateNotes call does not set up the
            ' delegate for UpdateNotesNew, or the reverse.
            If (Me.times_Pricing_UpdateNotesOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateNotesOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateNotesOperationCompleted
            End If
            ' For example, times_Pricing_UpdateNotesAsync("c", "i", "n", 5) sends {"c", "i", "n",
            ' 5L}. The 5 is widened to Long by the parameter type before it is placed in the
            ' array.
            Me.InvokeAsync("times_Pricing_UpdateNotes", New Object() {sCode, sCodeID, sNotes, lAutoNum}, Me.times_Pricing_UpdateNotesOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateNotesOperationCompleted(ByVal arg As Object)
            ' Checked at completion time, not at call time, so handlers added while the request is
            ' pending still receive this result.
            If (Not (Me.times_Pricing_UpdateNotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_UpdateNotesCompleted(Me, New times_Pricing_UpdateNotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Sends only the two identifying strings and returns the server's String reply as is,
            ' with no parsing done in the proxy.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Headers", New Object() {sCode, sCodeID})
            ' If element 0 is Nothing, CType to String returns Nothing, so callers should handle a
            ' null reference as well as an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with Nothing as userState. Results of several concurrent header requests
            ' started this way cannot be told apart by state in the handler.
            Me.times_KeyGrids_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_KeyGrids_HeadersOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_HeadersOperationCompleted = AddressOf Me.Ontimes_KeyGrids_HeadersOperationCompleted
            End If
            ' Sends the two-item array under times_KeyGrids_Headers. Its String result reaches
            ' subscribers through times_KeyGrids_HeadersCompleted.
            Me.InvokeAsync("times_KeyGrids_Headers", New Object() {sCode, sCodeID}, Me.times_KeyGrids_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_HeadersOperationCompleted(ByVal arg As Object)
            ' This guard and the cast below follow the same pattern as every other completion
            ' handler here, so any change should be made to all of them alike.
            If (Not (Me.times_KeyGrids_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_HeadersCompleted(Me, New times_KeyGrids_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String) As String
            ' sGrid is sent as the third value after the two identifying strings. The String reply
            ' is returned unconverted apart from the CType.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String)
            Me.times_KeyGrids_LoadAsync(sCode, sCodeID, sGrid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal userState As Object)
            ' The lazy delegate setup is not locked. Two threads starting the first call at the
            ' same moment could both assign the field, but each assigns an equivalent delegate to
            ' the same handler.
            If (Me.times_KeyGrids_LoadOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_LoadOperationCompleted = AddressOf Me.Ontimes_KeyGrids_LoadOperationCompleted
            End If
            ' The three values go out in the same order as the synchronous Load, so both paths
            ' produce the same request.
            Me.InvokeAsync("times_KeyGrids_Load", New Object() {sCode, sCodeID, sGrid}, Me.times_KeyGrids_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_KeyGrids_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers to times_KeyGrids_LoadCompleted receive the raw result array
                ' together with any error, so a failed load does not raise an exception on the
                ' handler's side.
                RaiseEvent times_KeyGrids_LoadCompleted(Me, New times_KeyGrids_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String) As String
            ' Unlike the grid Add and Delete operations, which return Boolean, this update returns
            ' a String taken from element 0 of the reply.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String)
            ' The four values are forwarded in the same order: sCode, sCodeID, sGrid, sData,
            ' followed by Nothing as userState.
            Me.times_KeyGrids_UpdateAsync(sCode, sCodeID, sGrid, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sGrid As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_KeyGrids_UpdateOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_UpdateOperationCompleted = AddressOf Me.Ontimes_KeyGrids_UpdateOperationCompleted
            End If
            ' For example, times_KeyGrids_UpdateAsync("c", "i", "g", "d", token) sends {"c", "i",
            ' "g", "d"}. token comes back as UserState on the completion args, so the handler can
            ' match the reply to this request.
            Me.InvokeAsync("times_KeyGrids_Update", New Object() {sCode, sCodeID, sGrid, sData}, Me.times_KeyGrids_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_UpdateOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, nothing is raised and the String returned by the server
            ' is discarded.
            If (Not (Me.times_KeyGrids_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_UpdateCompleted(Me, New times_KeyGrids_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Sends the identifying strings plus sData and returns the Boolean in element 0. A
            ' Nothing element would be read as False.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_KeyGrids_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate field for grid additions is filled on first use and reused for every
            ' later times_KeyGrids_AddAsync call on this proxy.
            If (Me.times_KeyGrids_AddOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_AddOperationCompleted = AddressOf Me.Ontimes_KeyGrids_AddOperationCompleted
            End If
            ' The operation name must stay identical to the synchronous method's name, because the
            ' proxy finds the SOAP layout through that method.
            Me.InvokeAsync("times_KeyGrids_Add", New Object() {sCode, sCodeID, sData}, Me.times_KeyGrids_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_KeyGrids_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion args carry Cancelled, which is True when the call was stopped
                ' before a reply arrived. In that case the result should not be read.
                RaiseEvent times_KeyGrids_AddCompleted(Me, New times_KeyGrids_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_KeyGrids_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_KeyGrids_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' sKey identifies what to delete and is the third value sent. The server's Boolean
            ' answer is returned from element 0.
            Dim results() As Object = Me.Invoke("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Forwards sKey unchanged and supplies Nothing as userState, leaving the call untagged
            ' for the completion handler.
            Me.times_KeyGrids_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_KeyGrids_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.times_KeyGrids_DeleteOperationCompleted Is Nothing) Then
                Me.times_KeyGrids_DeleteOperationCompleted = AddressOf Me.Ontimes_KeyGrids_DeleteOperationCompleted
            End If
            ' Sends the same three-item layout as the synchronous Delete. The outcome is reported
            ' through times_KeyGrids_DeleteCompleted.
            Me.InvokeAsync("times_KeyGrids_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_KeyGrids_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_KeyGrids_DeleteOperationCompleted(ByVal arg As Object)
            ' When no handler is attached at completion time, the result is dropped here.
            If (Not (Me.times_KeyGrids_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_KeyGrids_DeleteCompleted(Me, New times_KeyGrids_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Returns the String reply for the key headers request, sending only the two
            ' identifying strings.
            Dim results() As Object = Me.Invoke("times_Keys_Headers", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' The two-argument overload exists so that callers without state need not pass Nothing
            ' themselves.
            Me.times_Keys_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Keys_HeadersOperationCompleted Is Nothing) Then
                Me.times_Keys_HeadersOperationCompleted = AddressOf Me.Ontimes_Keys_HeadersOperationCompleted
            End If
            ' The two-item array matches the synchronous times_Keys_Headers. The String result
            ' arrives later through times_Keys_HeadersCompleted.
            Me.InvokeAsync("times_Keys_Headers", New Object() {sCode, sCodeID}, Me.times_Keys_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries Me as sender, so a handler shared by several proxies can tell
                ' which one finished.
                RaiseEvent times_Keys_HeadersCompleted(Me, New times_Keys_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' sKey is the third value sent. The returned String is passed through without
            ' conversion beyond the CType.
            Dim results() As Object = Me.Invoke("times_Keys_Load", New Object() {sCode, sCodeID, sKey})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            Me.times_Keys_LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.times_Keys_LoadOperationCompleted Is Nothing) Then
                Me.times_Keys_LoadOperationCompleted = AddressOf Me.Ontimes_Keys_LoadOperationCompleted
            End If
            ' For example, times_Keys_LoadAsync("c", "i", "k") reaches this overload with
            ' userState Nothing and sends {"c", "i", "k"} under times_Keys_Load.
            Me.InvokeAsync("times_Keys_Load", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_LoadOperationCompleted(ByVal arg As Object)
            ' The same completion-time check applies: handlers subscribed at any point before the
            ' call ends are notified.
            If (Not (Me.times_Keys_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_LoadCompleted(Me, New times_Keys_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Returns the Boolean answer from element 0 for the key addition. sData is sent third,
            ' after the two identifying strings.
            Dim results() As Object = Me.Invoke("times_Keys_Add", New Object() {sCode, sCodeID, sData})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Keys_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Keys_AddOperationCompleted Is Nothing) Then
                Me.times_Keys_AddOperationCompleted = AddressOf Me.Ontimes_Keys_AddOperationCompleted
            End If
            ' The array order sCode, sCodeID, sData must match times_Keys_Add, because both share
            ' the operation name and its request layout.
            Me.InvokeAsync("times_Keys_Add", New Object() {sCode, sCodeID, sData}, Me.times_Keys_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed on unchanged, leaving
                ' interpretation to the subscriber.
                RaiseEvent times_Keys_AddCompleted(Me, New times_Keys_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String) As String
            ' sData is sent before sName in both the array and the wrapped request. Swapping the
            ' two in the array alone would put each value under the other's element name.
            Dim results() As Object = Me.Invoke("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName})
            ' Unlike the other key operations, which return Boolean, this update returns a String
            ' from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String)
            ' Forwards sData and sName in the same order they were received, followed by Nothing
            ' as userState.
            Me.times_Keys_UpdateAsync(sCode, sCodeID, sData, sName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal sName As String, ByVal userState As Object)
            If (Me.times_Keys_UpdateOperationCompleted Is Nothing) Then
                Me.times_Keys_UpdateOperationCompleted = AddressOf Me.Ontimes_Keys_UpdateOperationCompleted
            End If
            ' For example, times_Keys_UpdateAsync("c", "i", "d", "n", s) sends {"c", "i", "d",
            ' "n"} and later reports s back as UserState.
            Me.InvokeAsync("times_Keys_Update", New Object() {sCode, sCodeID, sData, sName}, Me.times_Keys_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_UpdateOperationCompleted(ByVal arg As Object)
            ' When nobody is subscribed, the returned String and any error are discarded.
            If (Not (Me.times_Keys_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Keys_UpdateCompleted(Me, New times_Keys_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Keys_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Keys_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' Sends sKey third and returns the server's Boolean answer. A Nothing element 0 would
            ' convert to False.
            Dim results() As Object = Me.Invoke("times_Keys_Delete", New Object() {sCode, sCodeID, sKey})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Shortcut overload that leaves userState as Nothing.
            Me.times_Keys_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Keys_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.times_Keys_DeleteOperationCompleted Is Nothing) Then
                Me.times_Keys_DeleteOperationCompleted = AddressOf Me.Ontimes_Keys_DeleteOperationCompleted
            End If
            ' The request layout matches the synchronous times_Keys_Delete exactly. The result is
            ' delivered through times_Keys_DeleteCompleted.
            Me.InvokeAsync("times_Keys_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Keys_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Keys_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Keys_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is the last completion handler in this part of the class. It follows the
                ' same cast-and-raise pattern as all the others.
                RaiseEvent times_Keys_DeleteCompleted(Me, New times_Keys_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Prog_Machines_Headers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Prog_Machines_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Sends the two identifying strings under times_Prog_Machines_Headers and blocks until
            ' the server answers.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Headers", New Object() {sCode, sCodeID})
            ' The String at index 0 is returned unparsed. If that element is Nothing, the method
            ' returns Nothing.
            Return CType(results(0),String)
        End Function
    End Class
    
End Namespace
