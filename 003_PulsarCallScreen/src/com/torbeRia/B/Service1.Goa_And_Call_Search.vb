' Exposes the remote SOAP operations for authorisation adjustments, Goa records, billing pulls and
' call searches as client methods, and every operation follows the same three-part pattern. A
' synchronous function sends its arguments through Invoke, waits for the reply and casts the first
' returned element to the declared type. A pair of Async overloads starts the same request through
' InvokeAsync and returns at once. When the reply arrives, a private completion handler repacks
' the InvokeCompletedEventArgs into the operation's own completed-event arguments and raises the
' matching event, but only if a handler is attached. Each operation keeps one callback delegate
' field that its first async call creates and later calls reuse.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs as the InvokeAsync callback for the complaint__Fetch_v2 operation. VB stores an
        ''' event's subscribers in a hidden field named after the event with an Event suffix.
        ''' Because Is binds tighter than Not, the test reads as "field is not Nothing", so the
        ''' arguments are only built when someone listens.
        ''' </summary>
        Private Sub Oncomplaint__Fetch_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.complaint__Fetch_v2CompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object, so the cast is needed. The protocol base
                ' class passes an InvokeCompletedEventArgs here, and any other type would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A listener
                ' therefore learns of a failed call through Error rather than an exception, and
                ' can match the reply to its request by the userState it supplied.
                RaiseEvent complaint__Fetch_v2Completed(Me, New complaint__Fetch_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Accounts__Auth_Adjustment", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment(ByVal sCode As String, ByVal sCall_ID As String) As String
            ' Invoke blocks until the reply arrives. The string must equal this function's own
            ' name, because the protocol looks up the SOAP attribute and parameter layout by that
            ' name; renaming the function without the string breaks the call. A SOAP fault
            ' surfaces here as a thrown exception, not as a return value.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID})
            ' Element 0 of the result array holds the return value. If the reply element is
            ' absent, CType turns Nothing into a Nothing String rather than an empty one.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String)
            ' Forwards to the full overload with Nothing as userState. Every completion from this
            ' overload then carries the same state, so concurrent calls made this way cannot be
            ' told apart in the event.
            Me.Accounts__Auth_AdjustmentAsync(sCode, sCall_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            ' The delegate is built lazily on the first async call and reused for every later one,
            ' so the completion handler is bound once per client instance.
            If (Me.Accounts__Auth_AdjustmentOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_AdjustmentOperationCompleted = AddressOf Me.OnAccounts__Auth_AdjustmentOperationCompleted
            End If
            ' InvokeAsync returns immediately and the result arrives later through the delegate.
            ' The argument array must keep the synchronous order, sCode then sCall_ID, because
            ' values map to request elements by position.
            Me.InvokeAsync("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_AdjustmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished Accounts__Auth_Adjustment request. With no subscriber the result
        ''' is dropped silently, and that includes a failed call.
        ''' </summary>
        Private Sub OnAccounts__Auth_AdjustmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_AdjustmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_AdjustmentCompleted(Me, New Accounts__Auth_AdjustmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Accounts__Auth_Adjustment__v2", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__v2(ByVal sCode As String, ByVal sCall_ID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The base64Binary marking on the return type makes the XML serializer decode the
            ' element's base64 text into raw bytes. For example, a reply of AQI= arrives as the
            ' two bytes 1 and 2.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID})
            ' The array is returned exactly as the serializer built it. A missing element gives
            ' Nothing, not an empty array.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String)
            ' Takes the same parameters as Accounts__Auth_Adjustment; only the reply type differs.
            ' Moving between the two versions changes how a caller reads the result, not what it
            ' sends.
            Me.Accounts__Auth_Adjustment__v2Async(sCode, sCall_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            ' This delegate field is separate from the one for the non-v2 operation, so each
            ' version raises its own event even when both run at once.
            If (Me.Accounts__Auth_Adjustment__v2OperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__v2OperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__v2OperationCompleted
            End If
            Me.InvokeAsync("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_Adjustment__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results here carries the byte array as its first element, handed on untouched. A
        ''' listener should check Error and Cancelled before trusting the reply.
        ''' </summary>
        Private Sub OnAccounts__Auth_Adjustment__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_Adjustment__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__v2Completed(Me, New Accounts__Auth_Adjustment__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Accounts__Auth_Adjustment__Insert", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Insert(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double) As Boolean
            ' Call_ID travels as a Long and Auth_Adj as a Double, so both are written as numeric
            ' XML values; for example, 12345 and 2.5 appear as 12345 and 2.5. The two read
            ' operations above take the call id as the string sCall_ID instead.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj})
            ' If the reply element is absent, CType turns Nothing into False, which is the same
            ' value a refused insert returns.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double)
            ' Passes Nothing as userState and leaves the delegate wiring to the four-argument
            ' overload.
            Me.Accounts__Auth_Adjustment__InsertAsync(sCode, Call_ID, Auth_Adj, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double, ByVal userState As Object)
            ' The callback is created once per client and shared by every insert issued through
            ' this instance.
            If (Me.Accounts__Auth_Adjustment__InsertOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__InsertOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__InsertOperationCompleted
            End If
            ' The order sCode, Call_ID, Auth_Adj must match the children of the wrapped request
            ' element, which is the order the synchronous function also uses.
            Me.InvokeAsync("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj}, Me.Accounts__Auth_Adjustment__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Accounts__Auth_Adjustment__InsertCompleted with the Boolean still boxed inside
        ''' Results.
        ''' </summary>
        Private Sub OnAccounts__Auth_Adjustment__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_Adjustment__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__InsertCompleted(Me, New Accounts__Auth_Adjustment__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Accounts__Auth_Adjustment__Delete", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Delete(ByVal sCode As String, ByVal Call_ID As Long) As Boolean
            ' Sends only sCode and the numeric call id, with no amount, and follows the same
            ' Boolean reply convention as the insert.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID})
            ' A missing reply element also yields False here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long)
            ' With a Nothing state, two overlapping deletes raise events that look alike apart
            ' from their results.
            Me.Accounts__Auth_Adjustment__DeleteAsync(sCode, Call_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            ' The delegate is created lazily, as for the other operations.
            If (Me.Accounts__Auth_Adjustment__DeleteOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__DeleteOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__DeleteOperationCompleted
            End If
            ' Call_ID stays a Long on the async path as well, so both paths put the same wire
            ' value into the request.
            Me.InvokeAsync("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID}, Me.Accounts__Auth_Adjustment__DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome of a delete only when Accounts__Auth_Adjustment__DeleteCompleted
        ''' has subscribers.
        ''' </summary>
        Private Sub OnAccounts__Auth_Adjustment__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_Adjustment__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__DeleteCompleted(Me, New Accounts__Auth_Adjustment__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Goa_Add_New", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New(ByVal Acc As String, ByVal Con As Integer) As Boolean
            ' Con is an Integer here, while Goa_Add_New__v2 takes it as a String. A caller holding
            ' text must either use the v2 operation or convert the value first.
            Dim results() As Object = Me.Invoke("Goa_Add_New", New Object() {Acc, Con})
            ' The Boolean comes from element 0; an empty reply reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer)
            ' Supplies Nothing as userState.
            Me.Goa_Add_NewAsync(Acc, Con, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer, ByVal userState As Object)
            ' The callback is bound on the first asynchronous add and kept for later ones.
            If (Me.Goa_Add_NewOperationCompleted Is Nothing) Then
                Me.Goa_Add_NewOperationCompleted = AddressOf Me.OnGoa_Add_NewOperationCompleted
            End If
            ' The argument array mirrors the synchronous call: Acc, then Con as an Integer.
            Me.InvokeAsync("Goa_Add_New", New Object() {Acc, Con}, Me.Goa_Add_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Goa_Add_NewCompleted only for attached listeners and passes Error through for
        ''' failed requests.
        ''' </summary>
        Private Sub OnGoa_Add_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Add_NewCompleted(Me, New Goa_Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Goa_Add_New__v2", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New__v2(ByVal Acc As String, ByVal Con As String) As Boolean
            ' Same call shape as Goa_Add_New except that Con is sent as a String, so the request
            ' reaches a separate operation with its own SOAPAction.
            Dim results() As Object = Me.Invoke("Goa_Add_New__v2", New Object() {Acc, Con})
            ' Element 0 is cast to Boolean; Nothing becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String)
            ' Forwards with a Nothing state.
            Me.Goa_Add_New__v2Async(Acc, Con, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String, ByVal userState As Object)
            ' This operation has its own delegate field, distinct from the one used by
            ' Goa_Add_New.
            If (Me.Goa_Add_New__v2OperationCompleted Is Nothing) Then
                Me.Goa_Add_New__v2OperationCompleted = AddressOf Me.OnGoa_Add_New__v2OperationCompleted
            End If
            ' Acc and Con both travel as strings in that order.
            Me.InvokeAsync("Goa_Add_New__v2", New Object() {Acc, Con}, Me.Goa_Add_New__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repacks the completion into Goa_Add_New__v2CompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnGoa_Add_New__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Add_New__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Add_New__v2Completed(Me, New Goa_Add_New__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Goa_Update", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Update(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String) As Boolean
            ' The order is Acc, New_Acc, Contact. Because the first two share a type, swapping
            ' them still compiles but sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("Goa_Update", New Object() {Acc, New_Acc, Contact})
            ' A Boolean result, with False also standing for a missing reply element.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String)
            ' Passes Nothing as userState to the full overload.
            Me.Goa_UpdateAsync(Acc, New_Acc, Contact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String, ByVal userState As Object)
            ' The callback is created lazily, once per client.
            If (Me.Goa_UpdateOperationCompleted Is Nothing) Then
                Me.Goa_UpdateOperationCompleted = AddressOf Me.OnGoa_UpdateOperationCompleted
            End If
            ' Keeps the same three-argument order as the synchronous Goa_Update.
            Me.InvokeAsync("Goa_Update", New Object() {Acc, New_Acc, Contact}, Me.Goa_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Goa_UpdateCompleted only when a handler exists.
        ''' </summary>
        Private Sub OnGoa_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_UpdateCompleted(Me, New Goa_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Goa_Conlist_Load", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Conlist_Load(ByRef o As System.Data.DataSet) As String
            ' The ByRef DataSet is both sent and received: it goes out as the only request
            ' parameter, and the reply replaces the caller's variable.
            Dim results() As Object = Me.Invoke("Goa_Conlist_Load", New Object() {o})
            ' results(1) holds the returned DataSet because ByRef values follow the return value
            ' in the result array. The caller's reference is overwritten even when the reply
            ' carries none, which leaves it Nothing.
            o = CType(results(1),System.Data.DataSet)
            ' The String return value still sits in element 0, ahead of the DataSet.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As System.Data.DataSet)
            ' Here o is ByVal, so the caller's variable is never replaced. The returned DataSet
            ' reaches the caller only through the completed event.
            Me.Goa_Conlist_LoadAsync(o, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As System.Data.DataSet, ByVal userState As Object)
            ' The delegate is created lazily.
            If (Me.Goa_Conlist_LoadOperationCompleted Is Nothing) Then
                Me.Goa_Conlist_LoadOperationCompleted = AddressOf Me.OnGoa_Conlist_LoadOperationCompleted
            End If
            ' The DataSet is sent as the single request element, just as on the synchronous path.
            Me.InvokeAsync("Goa_Conlist_Load", New Object() {o}, Me.Goa_Conlist_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Both the returned string and the DataSet stay inside Results for
        ''' Goa_Conlist_LoadCompletedEventArgs to expose.
        ''' </summary>
        Private Sub OnGoa_Conlist_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Conlist_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Conlist_LoadCompleted(Me, New Goa_Conlist_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Goa_Delete", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Delete(ByVal Acc As String) As Boolean
            ' Sends only the key Acc and returns the server's Boolean.
            Dim results() As Object = Me.Invoke("Goa_Delete", New Object() {Acc})
            ' As elsewhere, a missing element converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String)
            ' Forwards with a Nothing state.
            Me.Goa_DeleteAsync(Acc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String, ByVal userState As Object)
            ' The callback is bound once and reused for every later delete.
            If (Me.Goa_DeleteOperationCompleted Is Nothing) Then
                Me.Goa_DeleteOperationCompleted = AddressOf Me.OnGoa_DeleteOperationCompleted
            End If
            ' The single-element argument array holds just Acc.
            Me.InvokeAsync("Goa_Delete", New Object() {Acc}, Me.Goa_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the delete outcome to subscribers of Goa_DeleteCompleted.
        ''' </summary>
        Private Sub OnGoa_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_DeleteCompleted(Me, New Goa_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Billing__PullCalls", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__PullCalls(ByVal sCode As String, ByVal dTarget As Date) As String
            ' dTarget is a Date and is serialized as an XML dateTime value, so its time of day
            ' travels along with the day.
            Dim results() As Object = Me.Invoke("Billing__PullCalls", New Object() {sCode, dTarget})
            ' The reply is a String taken from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date)
            ' Supplies Nothing as userState.
            Me.Billing__PullCallsAsync(sCode, dTarget, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date, ByVal userState As Object)
            ' This operation has its own lazily created delegate.
            If (Me.Billing__PullCallsOperationCompleted Is Nothing) Then
                Me.Billing__PullCallsOperationCompleted = AddressOf Me.OnBilling__PullCallsOperationCompleted
            End If
            ' The Date is passed unchanged, so the async path sends the same dateTime as the
            ' synchronous one.
            Me.InvokeAsync("Billing__PullCalls", New Object() {sCode, dTarget}, Me.Billing__PullCallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Billing__PullCallsCompleted with the string result still in Results.
        ''' </summary>
        Private Sub OnBilling__PullCallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billing__PullCallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billing__PullCallsCompleted(Me, New Billing__PullCallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Call__Search", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' sCode, the search text sData and the Integer iLimit go out in that order.
            ' Call__Search, Call__Search_2 and Call__Search_Historical share this exact signature
            ' and differ only in operation name and SOAPAction, so calling the wrong one still
            ' compiles.
            Dim results() As Object = Me.Invoke("Call__Search", New Object() {sCode, sData, iLimit})
            ' The search result comes back as a single String in element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' Uses a Nothing state, so overlapping searches started this way are distinguishable
            ' only by their results.
            Me.Call__SearchAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            ' The callback is created on the first asynchronous search.
            If (Me.Call__SearchOperationCompleted Is Nothing) Then
                Me.Call__SearchOperationCompleted = AddressOf Me.OnCall__SearchOperationCompleted
            End If
            ' The argument array must keep the same order as the synchronous search, because
            ' elements are matched by position.
            Me.InvokeAsync("Call__Search", New Object() {sCode, sData, iLimit}, Me.Call__SearchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards a finished search to Call__SearchCompleted listeners.
        ''' </summary>
        Private Sub OnCall__SearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__SearchCompleted(Me, New Call__SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Call__Search_2", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_2(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' Same parameters and String reply as Call__Search, but it is sent to the
            ' Call__Search_2 operation.
            Dim results() As Object = Me.Invoke("Call__Search_2", New Object() {sCode, sData, iLimit})
            ' Element 0 is cast to String; Nothing stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' Passes Nothing as userState.
            Me.Call__Search_2Async(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            ' Has its own delegate field, separate from Call__Search's, so the two searches raise
            ' separate events.
            If (Me.Call__Search_2OperationCompleted Is Nothing) Then
                Me.Call__Search_2OperationCompleted = AddressOf Me.OnCall__Search_2OperationCompleted
            End If
            ' sCode, sData and iLimit are sent in that order.
            Me.InvokeAsync("Call__Search_2", New Object() {sCode, sData, iLimit}, Me.Call__Search_2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Call__Search_2Completed only when subscribed.
        ''' </summary>
        Private Sub OnCall__Search_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Search_2Completed(Me, New Call__Search_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.provider.example/pulsar/actions/Call__Search_Historical", RequestNamespace:="http://ws.provider.example/pulsar/actions/", ResponseNamespace:="http://ws.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_Historical(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' Sends the same three values as the other searches, routed to the
            ' Call__Search_Historical operation.
            Dim results() As Object = Me.Invoke("Call__Search_Historical", New Object() {sCode, sData, iLimit})
            ' The reply is read from element 0 as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' Forwards with a Nothing state.
            Me.Call__Search_HistoricalAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            ' The delegate is bound once per client instance.
            If (Me.Call__Search_HistoricalOperationCompleted Is Nothing) Then
                Me.Call__Search_HistoricalOperationCompleted = AddressOf Me.OnCall__Search_HistoricalOperationCompleted
            End If
            ' Uses the same argument order as the synchronous historical search.
            Me.InvokeAsync("Call__Search_Historical", New Object() {sCode, sData, iLimit}, Me.Call__Search_HistoricalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last completion handler in the class; like the others, it hands the Results, Error,
        ''' Cancelled and UserState values to Call__Search_HistoricalCompleted unchanged.
        ''' </summary>
        Private Sub OnCall__Search_HistoricalOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_HistoricalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Search_HistoricalCompleted(Me, New Call__Search_HistoricalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
