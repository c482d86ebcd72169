' Wraps a set of remote SOAP operations so callers can run each one either blocking or in the
' background. The operations cover authorization adjustments for a call (read as text or as bytes,
' insert, delete), Goa account records (add, update, list load, delete), a billing pull for a date
' and three call searches. Every operation takes the same path: its arguments are boxed into an
' object array in declared order and handed to the base class's Invoke or InvokeAsync under the
' operation's name, and the reply is unpacked from the returned array. The background overloads
' share per-operation delegate fields, filled on first use, that route completion into a private
' handler which raises the matching Completed event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Expects arg to be the InvokeCompletedEventArgs that InvokeAsync hands to its callback;
        ''' any other object would make the cast below throw InvalidCastException.
        ''' </summary>
        Private Sub Oncomplaint__Fetch_v2OperationCompleted(ByVal arg As Object)
            ' complaint__Fetch_v2CompletedEvent is the backing field VB creates for the event, so
            ' this test skips the cast and the allocation of event args when nobody has
            ' subscribed.
            If (Not (Me.complaint__Fetch_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry the raw result array, any exception, the cancel flag and
                ' the caller's userState. A failed or cancelled call still raises the event, so
                ' subscribers see errors here rather than as a thrown exception.
                RaiseEvent complaint__Fetch_v2Completed(Me, New complaint__Fetch_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Accounts__Auth_Adjustment", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment(ByVal sCode As String, ByVal sCall_ID As String) As String
            ' Invoke looks up this method's SOAP metadata by the name string, so the string must
            ' match the method name exactly. It serializes the array by position, blocks until the
            ' reply arrives, and throws on a SOAP fault or transport failure instead of returning.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID})
            ' results(0) holds the operation's return value; this operation declares no ByRef
            ' parameters, so the array has no further entries to read.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String)
            ' Passes Nothing as userState, so the call has no key to be told apart or cancelled
            ' by, and several such calls may be pending at once.
            Me.Accounts__Auth_AdjustmentAsync(sCode, sCall_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            ' The delegate is created on the first background call and kept in the field, so later
            ' calls on this instance reuse one callback instead of allocating a new one each time.
            If (Me.Accounts__Auth_AdjustmentOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_AdjustmentOperationCompleted = AddressOf Me.OnAccounts__Auth_AdjustmentOperationCompleted
            End If
            ' InvokeAsync returns at once and later calls the stored delegate. A non-null
            ' userState must not equal that of another call still pending on this instance,
            ' because it is the key used to track and cancel that call.
            Me.InvokeAsync("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_AdjustmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a background Accounts__Auth_Adjustment call finishes, whether it succeeded,
        ''' failed or was cancelled.
        ''' </summary>
        Private Sub OnAccounts__Auth_AdjustmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_AdjustmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is still the untyped object array here; the typed event args decide how
                ' the string is read out of it.
                RaiseEvent Accounts__Auth_AdjustmentCompleted(Me, New Accounts__Auth_AdjustmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Accounts__Auth_Adjustment__v2", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__v2(ByVal sCode As String, ByVal sCall_ID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The reply element is declared as base64Binary, so the service sends the bytes as
            ' base64 text and Invoke decodes them into the Byte array. The request is identical to
            ' the string-returning Accounts__Auth_Adjustment; only the reply format differs.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID})
            ' A plain cast to Byte() leaves a missing reply value as Nothing, so callers should
            ' test for Nothing before reading the length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String)
            ' Same as the string variant: no userState, so the call cannot be cancelled by key.
            Me.Accounts__Auth_Adjustment__v2Async(sCode, sCall_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            ' Each operation keeps its own delegate field, so this one is independent of the
            ' string variant's callback.
            If (Me.Accounts__Auth_Adjustment__v2OperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__v2OperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__v2OperationCompleted
            End If
            ' Completion is routed to OnAccounts__Auth_Adjustment__v2OperationCompleted, which
            ' raises the v2 event and not the string variant's.
            Me.InvokeAsync("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_Adjustment__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__Auth_Adjustment__v2OperationCompleted(ByVal arg As Object)
            ' No subscribers means the decoded bytes are dropped without any event.
            If (Not (Me.Accounts__Auth_Adjustment__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Byte array sits inside invokeArgs.Results and is passed along without being
                ' copied out first.
                RaiseEvent Accounts__Auth_Adjustment__v2Completed(Me, New Accounts__Auth_Adjustment__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Accounts__Auth_Adjustment__Insert", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Insert(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double) As Boolean
            ' Here Call_ID travels as a Long and the adjustment amount as a Double, unlike the
            ' string ID the two fetch operations send; the three values are boxed in this order
            ' and the server reads them by position.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj})
            ' CType on an Object goes through the VB run-time conversion, so an absent Boolean
            ' reply yields False rather than an exception, and False therefore cannot tell a
            ' refusal from an empty reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double)
            ' Forwards with Nothing as userState, keeping the argument order of the blocking
            ' method.
            Me.Accounts__Auth_Adjustment__InsertAsync(sCode, Call_ID, Auth_Adj, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double, ByVal userState As Object)
            ' The delegate field is filled only once per instance; the check keeps a second call
            ' from replacing it.
            If (Me.Accounts__Auth_Adjustment__InsertOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__InsertOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__InsertOperationCompleted
            End If
            ' The Long and the Double are boxed into the array, and the base class serializes them
            ' as XML numbers.
            Me.InvokeAsync("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj}, Me.Accounts__Auth_Adjustment__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__Auth_Adjustment__InsertOperationCompleted(ByVal arg As Object)
            ' Skipped when nobody listens, so a background insert with no subscriber reports
            ' neither success nor failure to anyone.
            If (Not (Me.Accounts__Auth_Adjustment__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome stays boxed in Results until the typed event args read it.
                RaiseEvent Accounts__Auth_Adjustment__InsertCompleted(Me, New Accounts__Auth_Adjustment__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Accounts__Auth_Adjustment__Delete", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Delete(ByVal sCode As String, ByVal Call_ID As Long) As Boolean
            ' Identifies the row by sCode and a Long Call_ID only; no amount is sent, unlike the
            ' insert.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID})
            ' As with the insert, a missing reply value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long)
            ' Overload without a tracking key; use the next overload to be able to cancel.
            Me.Accounts__Auth_Adjustment__DeleteAsync(sCode, Call_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            ' Lazily binds the completion callback for delete calls.
            If (Me.Accounts__Auth_Adjustment__DeleteOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__DeleteOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__DeleteOperationCompleted
            End If
            ' Both arguments go in the same order as in the blocking
            ' Accounts__Auth_Adjustment__Delete.
            Me.InvokeAsync("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID}, Me.Accounts__Auth_Adjustment__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__Auth_Adjustment__DeleteOperationCompleted(ByVal arg As Object)
            ' Event backing field test, as for the other operations.
            If (Not (Me.Accounts__Auth_Adjustment__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from the server arrive through invokeArgs.Error and are handed on, not
                ' thrown.
                RaiseEvent Accounts__Auth_Adjustment__DeleteCompleted(Me, New Accounts__Auth_Adjustment__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Goa_Add_New", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New(ByVal Acc As String, ByVal Con As Integer) As Boolean
            ' In this first version Con is sent as an Integer; Goa_Add_New__v2 sends the same
            ' field as a String, so the two operations differ in the XML type of the second
            ' argument.
            Dim results() As Object = Me.Invoke("Goa_Add_New", New Object() {Acc, Con})
            ' The Boolean outcome is read from the first result slot.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer)
            ' Forwards to the keyed overload with Nothing.
            Me.Goa_Add_NewAsync(Acc, Con, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer, ByVal userState As Object)
            ' Delegate is built once and reused for every later Goa_Add_NewAsync call on this
            ' instance.
            If (Me.Goa_Add_NewOperationCompleted Is Nothing) Then
                Me.Goa_Add_NewOperationCompleted = AddressOf Me.OnGoa_Add_NewOperationCompleted
            End If
            ' The Integer Con is boxed alongside Acc; the server reads them by position.
            Me.InvokeAsync("Goa_Add_New", New Object() {Acc, Con}, Me.Goa_Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_Add_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results for Goa_Add_NewCompleted subscribers.
                RaiseEvent Goa_Add_NewCompleted(Me, New Goa_Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Goa_Add_New__v2", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New__v2(ByVal Acc As String, ByVal Con As String) As Boolean
            ' Same two arguments as Goa_Add_New, but Con is a String, so any contact value that is
            ' not a number can be sent.
            Dim results() As Object = Me.Invoke("Goa_Add_New__v2", New Object() {Acc, Con})
            ' As with the other Boolean operations, an absent value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String)
            ' No userState, so this call cannot be cancelled by key.
            Me.Goa_Add_New__v2Async(Acc, Con, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String, ByVal userState As Object)
            ' Own delegate field, separate from the Integer version's.
            If (Me.Goa_Add_New__v2OperationCompleted Is Nothing) Then
                Me.Goa_Add_New__v2OperationCompleted = AddressOf Me.OnGoa_Add_New__v2OperationCompleted
            End If
            ' Routes completion to OnGoa_Add_New__v2OperationCompleted.
            Me.InvokeAsync("Goa_Add_New__v2", New Object() {Acc, Con}, Me.Goa_Add_New__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_Add_New__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Add_New__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the v2 event only; subscribers to Goa_Add_NewCompleted are not notified.
                RaiseEvent Goa_Add_New__v2Completed(Me, New Goa_Add_New__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Goa_Update", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Update(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String) As Boolean
            ' Acc, New_Acc and Contact are all strings, so swapping two of them still compiles but
            ' sends the wrong values, because the server maps them by position in this array.
            Dim results() As Object = Me.Invoke("Goa_Update", New Object() {Acc, New_Acc, Contact})
            ' The reply is reduced to a single Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String)
            ' Forwards all three strings unchanged with Nothing as userState.
            Me.Goa_UpdateAsync(Acc, New_Acc, Contact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String, ByVal userState As Object)
            ' Binds the update callback on first use.
            If (Me.Goa_UpdateOperationCompleted Is Nothing) Then
                Me.Goa_UpdateOperationCompleted = AddressOf Me.OnGoa_UpdateOperationCompleted
            End If
            ' The argument order must match the blocking Goa_Update.
            Me.InvokeAsync("Goa_Update", New Object() {Acc, New_Acc, Contact}, Me.Goa_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Update results reach subscribers only through Goa_UpdateCompleted.
                RaiseEvent Goa_UpdateCompleted(Me, New Goa_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Goa_Conlist_Load", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Conlist_Load(ByRef o As System.Data.DataSet) As String
            ' The DataSet passed in is serialized as the request's only argument, and the reply
            ' returns both a String and the DataSet.
            Dim results() As Object = Me.Invoke("Goa_Conlist_Load", New Object() {o})
            ' For a ByRef parameter the reply places the outgoing value after the return value, so
            ' results(1) replaces the caller's variable with the DataSet read from the reply, not
            ' the object that was sent.
            o = CType(results(1),System.Data.DataSet)
            ' The String return value is read only after o has been replaced, so both outputs come
            ' from the same reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As System.Data.DataSet)
            ' The async overloads take the DataSet ByVal, so the caller's variable is never
            ' replaced; the DataSet that comes back travels in the result array passed to the
            ' completion event.
            Me.Goa_Conlist_LoadAsync(o, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As System.Data.DataSet, ByVal userState As Object)
            ' Binds the list-load callback on first use.
            If (Me.Goa_Conlist_LoadOperationCompleted Is Nothing) Then
                Me.Goa_Conlist_LoadOperationCompleted = AddressOf Me.OnGoa_Conlist_LoadOperationCompleted
            End If
            ' The DataSet is sent as it stands when this line runs; later changes by the caller
            ' may race with its serialization.
            Me.InvokeAsync("Goa_Conlist_Load", New Object() {o}, Me.Goa_Conlist_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_Conlist_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Conlist_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results here has two entries, the String and the returned DataSet, in the same
                ' order as the blocking call reads them.
                RaiseEvent Goa_Conlist_LoadCompleted(Me, New Goa_Conlist_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Goa_Delete", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Delete(ByVal Acc As String) As Boolean
            ' Only the account string identifies what is deleted.
            Dim results() As Object = Me.Invoke("Goa_Delete", New Object() {Acc})
            ' False may mean the server refused the delete or that no value came back.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String)
            ' Forwards with no tracking key.
            Me.Goa_DeleteAsync(Acc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String, ByVal userState As Object)
            ' Binds the delete callback on first use.
            If (Me.Goa_DeleteOperationCompleted Is Nothing) Then
                Me.Goa_DeleteOperationCompleted = AddressOf Me.OnGoa_DeleteOperationCompleted
            End If
            ' Sends the single account argument in the background.
            Me.InvokeAsync("Goa_Delete", New Object() {Acc}, Me.Goa_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Goa_DeleteCompleted with the raw outcome.
                RaiseEvent Goa_DeleteCompleted(Me, New Goa_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Billing__PullCalls", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__PullCalls(ByVal sCode As String, ByVal dTarget As Date) As String
            ' dTarget is serialized as an XML dateTime value next to sCode; the String reply is
            ' returned unparsed.
            Dim results() As Object = Me.Invoke("Billing__PullCalls", New Object() {sCode, dTarget})
            ' The server's text is passed back as it came, with no parsing here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date)
            ' Forwards the date unchanged with Nothing as userState.
            Me.Billing__PullCallsAsync(sCode, dTarget, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date, ByVal userState As Object)
            ' Binds the billing callback on first use.
            If (Me.Billing__PullCallsOperationCompleted Is Nothing) Then
                Me.Billing__PullCallsOperationCompleted = AddressOf Me.OnBilling__PullCallsOperationCompleted
            End If
            ' The call runs in the background, so a long pull does not block the calling thread.
            Me.InvokeAsync("Billing__PullCalls", New Object() {sCode, dTarget}, Me.Billing__PullCallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnBilling__PullCallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billing__PullCallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply stays inside Results until the typed event args read it.
                RaiseEvent Billing__PullCallsCompleted(Me, New Billing__PullCallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Call__Search", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' Call__Search, Call__Search_2 and Call__Search_Historical share this three-argument
            ' shape and differ only in the operation name and SOAP action, so calling the wrong
            ' one still compiles and is only caught by what the server returns.
            Dim results() As Object = Me.Invoke("Call__Search", New Object() {sCode, sData, iLimit})
            ' The search reply comes back as a single String, not as a DataSet.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' No userState, so overlapping searches started this way cannot be told apart when
            ' they complete.
            Me.Call__SearchAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            ' Binds the search callback on first use.
            If (Me.Call__SearchOperationCompleted Is Nothing) Then
                Me.Call__SearchOperationCompleted = AddressOf Me.OnCall__SearchOperationCompleted
            End If
            ' Pass a distinct userState for each pending search to match each Completed event to
            ' its request.
            Me.InvokeAsync("Call__Search", New Object() {sCode, sData, iLimit}, Me.Call__SearchOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__SearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The userState given to Call__SearchAsync comes back here so handlers can match
                ' the reply to its request.
                RaiseEvent Call__SearchCompleted(Me, New Call__SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Call__Search_2", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_2(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' Same request shape as Call__Search, sent under the Call__Search_2 action.
            Dim results() As Object = Me.Invoke("Call__Search_2", New Object() {sCode, sData, iLimit})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' Forwards with Nothing as userState.
            Me.Call__Search_2Async(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            ' Kept apart from Call__Search's delegate, so the two searches raise separate events.
            If (Me.Call__Search_2OperationCompleted Is Nothing) Then
                Me.Call__Search_2OperationCompleted = AddressOf Me.OnCall__Search_2OperationCompleted
            End If
            ' Routes completion to OnCall__Search_2OperationCompleted.
            Me.InvokeAsync("Call__Search_2", New Object() {sCode, sData, iLimit}, Me.Call__Search_2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Call__Search_2Completed only.
                RaiseEvent Call__Search_2Completed(Me, New Call__Search_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/Call__Search_Historical", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_Historical(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' The historical search sends the same three values under its own action name.
            Dim results() As Object = Me.Invoke("Call__Search_Historical", New Object() {sCode, sData, iLimit})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' No tracking key for this overload.
            Me.Call__Search_HistoricalAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            ' Binds the historical-search callback on first use.
            If (Me.Call__Search_HistoricalOperationCompleted Is Nothing) Then
                Me.Call__Search_HistoricalOperationCompleted = AddressOf Me.OnCall__Search_HistoricalOperationCompleted
            End If
            ' Runs in the background and reports through Call__Search_HistoricalCompleted.
            Me.InvokeAsync("Call__Search_Historical", New Object() {sCode, sData, iLimit}, Me.Call__Search_HistoricalOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_HistoricalOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_HistoricalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures reach subscribers in invokeArgs.Error, since an exception in the
                ' background cannot be thrown back to the caller that started the call.
                RaiseEvent Call__Search_HistoricalCompleted(Me, New Call__Search_HistoricalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
