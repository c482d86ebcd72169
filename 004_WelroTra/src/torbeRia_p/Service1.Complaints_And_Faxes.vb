' Wraps a set of remote SOAP operations so that callers can invoke them as ordinary methods. Most
' operations have a blocking function and a pair of Async overloads. The blocking function
' serializes its arguments through Invoke and casts the first reply element to the declared return
' type. The Async overloads hand the same arguments to InvokeAsync and return at once. Completion
' comes back through a per-operation callback field, created on first use, to a private handler
' that repackages the InvokeCompletedEventArgs and raises the matching Completed event only when
' someone has subscribed. The name string passed to Invoke and InvokeAsync ties each call to the
' attributed function that defines its message, so names, argument order and argument count must
' stay in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the operation without blocking and returns at once; the outcome arrives later
        ''' through CallQuote__Add_New__FloaterCompleted. userState is handed to InvokeAsync and
        ''' comes back unchanged in the completion args, which lets a caller tell concurrent calls
        ''' apart; it is also the token that CancelAsync uses to stop this particular call.
        ''' </summary>
        Public Overloads Sub CallQuote__Add_New__FloaterAsync(ByVal sCode As String, ByVal sData() As Byte, ByVal userState As Object)
            ' The completion callback is built on the first async call and then reused by every
            ' later call of this operation on the same instance, so no new delegate is created per
            ' request.
            If (Me.CallQuote__Add_New__FloaterOperationCompleted Is Nothing) Then
                Me.CallQuote__Add_New__FloaterOperationCompleted = AddressOf Me.OnCallQuote__Add_New__FloaterOperationCompleted
            End If
            ' The name string selects the attributed synchronous method whose SOAP action,
            ' namespaces and parameter list define the message, so the object array must list
            ' sCode and sData in that method's parameter order and count.
            Me.InvokeAsync("CallQuote__Add_New__Floater", New Object() {sCode, sData}, Me.CallQuote__Add_New__FloaterOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the call ends, whether it succeeded, failed or was cancelled. InvokeAsync
        ''' posts it through the synchronization context captured when the call started, so under a
        ''' UI context the event is raised on that UI thread.
        ''' </summary>
        Private Sub OnCallQuote__Add_New__FloaterOperationCompleted(ByVal arg As Object)
            ' CallQuote__Add_New__FloaterCompletedEvent is the delegate field Visual Basic
            ' generates behind the event. When nobody has subscribed it is Nothing, and the
            ' outcome is dropped, including any error.
            If (Not (Me.CallQuote__Add_New__FloaterCompletedEvent) Is Nothing) Then
                ' The argument is typed Object to fit the SendOrPostCallback signature, so it is
                ' cast back to the base completion args. Those args hold Results for the reply
                ' values, Error for any exception such as a SOAP fault, and Cancelled for a call
                ' stopped by CancelAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied into the operation-specific args, so a
                ' handler should check Error and Cancelled before it reads any result.
                RaiseEvent CallQuote__Add_New__FloaterCompleted(Me, New CallQuote__Add_New__FloaterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use with Wrapped style means the request body is one element named after the
        ''' operation in the request namespace, with each parameter written as a child element; the
        ''' action string is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Cal__Add_IntoDB", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double) As Long
            ' Invoke blocks until the reply arrives. It returns the deserialized return value at
            ' index 0, followed by any ByRef values, and a fault from the service surfaces here as
            ' a SoapException instead of a value.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed})
            ' CType unboxes the 64-bit reply. Nothing here checks the number, so any meaning
            ' attached to particular values is defined by the service alone.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so its completion args carry no
        ''' caller token and concurrent calls made this way cannot be told apart by it.
        ''' </summary>
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double)
            Me.Cal__Add_IntoDBAsync(sCode, sData, oTotalOwed, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other Async methods: the supplied userState travels with the request
        ''' and returns in Cal__Add_IntoDBCompletedEventArgs once the call ends.
        ''' </summary>
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal userState As Object)
            If (Me.Cal__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBOperationCompleted = AddressOf Me.OnCal__Add_IntoDBOperationCompleted
            End If
            ' oTotalOwed travels as a Double, which cannot hold every decimal amount exactly: 0.1
            ' + 0.2 computed before the call gives 0.30000000000000004, and that is the value
            ' sent.
            Me.InvokeAsync("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed}, Me.Cal__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler for Cal__Add_IntoDB raises its event only when a subscriber exists; a failed
        ''' call with no subscriber leaves no trace.
        ''' </summary>
        Private Sub OnCal__Add_IntoDBOperationCompleted(ByVal arg As Object)
            If (Not (Me.Cal__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Cal__Add_IntoDBCompleted(Me, New Cal__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same message shape as Cal__Add_IntoDB, with lInvoice added as a fourth child
        ''' element; the separate action and element name make it a distinct operation on the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Cal__Add_IntoDBb", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDBb(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long) As Long
            ' The four values must stay in the attributed signature's order (sCode, sData,
            ' oTotalOwed, lInvoice), because the serializer pairs them with the parameters by
            ' position.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long)
            Me.Cal__Add_IntoDBbAsync(sCode, sData, oTotalOwed, lInvoice, Nothing)
        End Sub
        
        ''' <summary>
        ''' lInvoice is a Long, so the full 64-bit range can be sent without narrowing.
        ''' </summary>
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal userState As Object)
            If (Me.Cal__Add_IntoDBbOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBbOperationCompleted = AddressOf Me.OnCal__Add_IntoDBbOperationCompleted
            End If
            ' InvokeAsync reads the message layout from the synchronous Cal__Add_IntoDBb, so
            ' renaming that method without updating this string breaks the async path as well.
            Me.InvokeAsync("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice}, Me.Cal__Add_IntoDBbOperationCompleted, userState)
        End Sub
        
        Private Sub OnCal__Add_IntoDBbOperationCompleted(ByVal arg As Object)
            ' The check reads the event's hidden backing field; a handler added after the call
            ' started still receives the result, because the check runs only at completion.
            If (Not (Me.Cal__Add_IntoDBbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Cal__Add_IntoDBbCompleted(Me, New Cal__Add_IntoDBbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends the Cal__Add_IntoDBb shape with sAccount_Note as a fifth element, and also
        ''' returns a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Call__Add_IntoDB", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String) As Long
            ' This is a single blocking round trip. A slow service holds the calling thread until
            ' the reply arrives or the proxy's Timeout expires, and then Invoke throws.
            Dim results() As Object = Me.Invoke("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note})
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String)
            Me.Call__Add_IntoDBAsync(sCode, sData, oTotalOwed, lInvoice, sAccount_Note, Nothing)
        End Sub
        
        ''' <summary>
        ''' Any caller-supplied userState is stored with the pending call until it completes, so it
        ''' should be a value the caller can recognize in Call__Add_IntoDBCompleted.
        ''' </summary>
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String, ByVal userState As Object)
            If (Me.Call__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Call__Add_IntoDBOperationCompleted = AddressOf Me.OnCall__Add_IntoDBOperationCompleted
            End If
            Me.InvokeAsync("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note}, Me.Call__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds Call__Add_IntoDBCompletedEventArgs from the base args, so typed access to the
        ''' Long result lives in that args class rather than here.
        ''' </summary>
        Private Sub OnCall__Add_IntoDBOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Add_IntoDBCompleted(Me, New Call__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Attaches Notes by Who__ID to the call identified by Call_ID and returns a Boolean
        ''' instead of an identifier.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Call__Add_Notes", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String) As Boolean
            Dim results() As Object = Me.Invoke("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes})
            ' The reply is unboxed to Boolean, so the outcome is reduced to true or false as the
            ' service reports it; details of a failure arrive only as an exception from Invoke.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String)
            Me.Call__Add_NotesAsync(sCode, Call_ID, Who__ID, Notes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Call_ID travels as a Long and Who__ID and Notes as strings, in the same order as the
        ''' synchronous signature.
        ''' </summary>
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String, ByVal userState As Object)
            If (Me.Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Call__Add_NotesOperationCompleted = AddressOf Me.OnCall__Add_NotesOperationCompleted
            End If
            Me.InvokeAsync("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes}, Me.Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Add_NotesCompleted(Me, New Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sLoc and sComplaint with sCode and reports only a Boolean result; it is distinct
        ''' from Complaint__Save_Secure, which returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Complaint__Send_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Send_Secure(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String) As Boolean
            ' The three values map by position to the attributed parameters, so swapping sLoc and
            ' sComplaint here would send each in the other's element.
            Dim results() As Object = Me.Invoke("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String)
            Me.Complaint__Send_SecureAsync(sCode, sLoc, sComplaint, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately; the Boolean reply reaches the caller only through
        ''' Complaint__Send_SecureCompleted.
        ''' </summary>
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String, ByVal userState As Object)
            If (Me.Complaint__Send_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Send_SecureOperationCompleted = AddressOf Me.OnComplaint__Send_SecureOperationCompleted
            End If
            Me.InvokeAsync("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint}, Me.Complaint__Send_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnComplaint__Send_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Complaint__Send_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Complaint__Send_SecureCompleted(Me, New Complaint__Send_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes sCode and a single sWhat string and returns a String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Complaint__Save_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Save_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            Dim results() As Object = Me.Invoke("Complaint__Save_Secure", New Object() {sCode, sWhat})
            ' The first reply element is cast to String. An absent element deserializes to Nothing
            ' rather than an empty string, so callers should allow for both.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.Complaint__Save_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy callback setup as the other operations; the callback field for this
        ''' operation is shared by all of its async calls on this instance.
        ''' </summary>
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Complaint__Save_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Save_SecureOperationCompleted = AddressOf Me.OnComplaint__Save_SecureOperationCompleted
            End If
            Me.InvokeAsync("Complaint__Save_Secure", New Object() {sCode, sWhat}, Me.Complaint__Save_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnComplaint__Save_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Complaint__Save_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Complaint__Save_SecureCompleted(Me, New Complaint__Save_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' XmlElementAttribute with base64Binary makes the serializer write bFax as base64 text,
        ''' which grows it by a third: a 3,000-byte image becomes 4,000 characters. Large faxes
        ''' therefore lengthen the request and the time Invoke blocks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Fax__Save_Fax", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Save_Fax(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date) As String
            ' oDate is sent as an xs:dateTime and oLoc_ID as a Double. The four values follow the
            ' attributed signature's order, with the fax bytes in second place.
            Dim results() As Object = Me.Invoke("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date)
            Me.Fax__Save_FaxAsync(sCode, bFax, oLoc_ID, oDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async path carries the same base64-encoded bytes, so a large fax keeps the request
        ''' in flight longer even though the caller's thread is freed at once.
        ''' </summary>
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date, ByVal userState As Object)
            If (Me.Fax__Save_FaxOperationCompleted Is Nothing) Then
                Me.Fax__Save_FaxOperationCompleted = AddressOf Me.OnFax__Save_FaxOperationCompleted
            End If
            Me.InvokeAsync("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate}, Me.Fax__Save_FaxOperationCompleted, userState)
        End Sub
        
        Private Sub OnFax__Save_FaxOperationCompleted(ByVal arg As Object)
            ' The completion args keep the reply values in Results;
            ' Fax__Save_FaxCompletedEventArgs is built from them as the only route back to the
            ' String result.
            If (Not (Me.Fax__Save_FaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Save_FaxCompleted(Me, New Fax__Save_FaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' o is ByRef because the operation treats the DataSet as in/out: the DataSet is sent in
        ''' the request, and the one in the reply replaces the caller's reference. iLength is sent
        ''' as a plain Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Fax__Pull_Faxes_SQL", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_SQL(ByRef o As System.Data.DataSet, ByVal iLength As Integer) As String
            ' Whatever DataSet the caller holds is serialized into the request together with its
            ' schema, so passing a filled set enlarges the request.
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_SQL", New Object() {o, iLength})
            ' results(0) is the String return value and results(1) the outgoing DataSet. After the
            ' call, o refers to the DataSet deserialized from the reply, not the object that was
            ' passed in.
            o = CType(results(1),System.Data.DataSet)
            ' The return string and the DataSet come from the same reply, so they always describe
            ' the same round trip.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async overloads take o ByVal, so the caller's variable is never replaced; the
        ''' returned DataSet reaches the caller only through the Results carried by the completion
        ''' event.
        ''' </summary>
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer)
            Me.Fax__Pull_Faxes_SQLAsync(o, iLength, Nothing)
        End Sub
        
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer, ByVal userState As Object)
            If (Me.Fax__Pull_Faxes_SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_SQLOperationCompleted
            End If
            ' The DataSet goes first in the argument array to match the synchronous signature,
            ' where it is also the first parameter.
            Me.InvokeAsync("Fax__Pull_Faxes_SQL", New Object() {o, iLength}, Me.Fax__Pull_Faxes_SQLOperationCompleted, userState)
        End Sub
        
        Private Sub OnFax__Pull_Faxes_SQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Pull_Faxes_SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Pull_Faxes_SQLCompleted(Me, New Fax__Pull_Faxes_SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Works like Fax__Pull_Faxes_SQL, with the DataSet in/out, but filters by a start and end
        ''' date instead of iLength.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Fax__Pull_Faxes_2__SQL", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_2__SQL(ByRef o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' dStart and dEnd are sent as separate xs:dateTime values. Nothing here checks that
            ' dStart precedes dEnd, so a reversed range reaches the service as given.
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd})
            ' This replaces the caller's DataSet with the one from the reply, exactly as in
            ' Fax__Pull_Faxes_SQL.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Fax__Pull_Faxes_2__SQLAsync(o, dStart, dEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes both dates through unchanged; the DataSet argument is sent in the request, but
        ''' the caller's reference is not updated by the async path.
        ''' </summary>
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.Fax__Pull_Faxes_2__SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_2__SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_2__SQLOperationCompleted
            End If
            Me.InvokeAsync("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd}, Me.Fax__Pull_Faxes_2__SQLOperationCompleted, userState)
        End Sub
        
        Private Sub OnFax__Pull_Faxes_2__SQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Pull_Faxes_2__SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Pull_Faxes_2__SQLCompleted(Me, New Fax__Pull_Faxes_2__SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a single call by the 64-bit lID and returns the service's reply as one String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Fetch_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Fetch_Call(ByVal sCode As String, ByVal lID As Long) As String
            ' lID is boxed into the argument array as a Long, so the element's type stays 64-bit
            ' even for small identifiers.
            Dim results() As Object = Me.Invoke("Load__Fetch_Call", New Object() {sCode, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long)
            Me.Load__Fetch_CallAsync(sCode, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The String reply from this async call is delivered only to handlers of
        ''' Load__Fetch_CallCompleted.
        ''' </summary>
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Load__Fetch_CallOperationCompleted Is Nothing) Then
                Me.Load__Fetch_CallOperationCompleted = AddressOf Me.OnLoad__Fetch_CallOperationCompleted
            End If
            Me.InvokeAsync("Load__Fetch_Call", New Object() {sCode, lID}, Me.Load__Fetch_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Fetch_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Fetch_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Fetch_CallCompleted(Me, New Load__Fetch_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oType is a Byte, so only 0 to 255 can be sent; converting an Integer such as 300 with
        ''' CByte throws an OverflowException before any request is made.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Live_Calls__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' The String return is taken directly from results(0), with no parsing here;
            ' interpreting the text is left to the caller.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            Me.Load__Live_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order sCode, sWhat, oType matches the synchronous method, so InvokeAsync
        ''' builds the same message that Invoke would.
        ''' </summary>
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            If (Me.Load__Live_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetData_SecureOperationCompleted
            End If
            Me.InvokeAsync("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Live_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            ' The handler for the secure live-calls operation raises its own event, separate from
            ' the event of the non-secure variant.
            If (Not (Me.Load__Live_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetData_SecureCompleted(Me, New Load__Live_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same parameters and return type as Load__Live_Calls__GetData_Secure; only the
        ''' action and element name differ, so the service, not this proxy, decides how the two
        ''' behave.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Live_Calls__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' Because the signatures match, swapping this call for the secure one needs only a
            ' change of method name; the arguments stay the same.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            Me.Load__Live_Calls__GetDataAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        ''' <summary>
        ''' This operation has its own callback field and event, so completions of the secure and
        ''' non-secure variants never mix.
        ''' </summary>
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            If (Me.Load__Live_Calls__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetDataOperationCompleted
            End If
            Me.InvokeAsync("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Live_Calls__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_Calls__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetDataCompleted(Me, New Load__Live_Calls__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors Load__Live_Calls__GetData_Secure in shape, with its own action for the
        ''' closed-call data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Closed_Calls__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Closed_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' This blocks like the other synchronous methods; oType has the same 0-to-255 range
            ' limit.
            Dim results() As Object = Me.Invoke("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            Me.Load__Closed_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy callback and userState handling as the live-call variants.
        ''' </summary>
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            If (Me.Load__Closed_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Closed_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Closed_Calls__GetData_SecureOperationCompleted
            End If
            Me.InvokeAsync("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Closed_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Closed_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            ' As with every other handler here, nothing is raised without a subscriber, so a
            ' caller that needs the result must attach a handler before or during the call.
            If (Not (Me.Load__Closed_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Closed_Calls__GetData_SecureCompleted(Me, New Load__Closed_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return value is annotated base64Binary, so the reply element's base64 text is
        ''' decoded back into bytes: 4,000 base64 characters yield 3,000 bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Map", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Map(ByVal sCode As String, ByVal sMap As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("Load__Map", New Object() {sCode, sMap})
            ' results(0) is cast to a byte array. If the reply omits the element, the cast yields
            ' Nothing rather than an empty array, so callers should check for Nothing before
            ' reading Length.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String)
            Me.Load__MapAsync(sCode, sMap, Nothing)
        End Sub
        
        ''' <summary>
        ''' Unlike the synchronous Load__Map, this returns at once; the image bytes arrive later
        ''' through the completion callback set up here.
        ''' </summary>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal userState As Object)
            If (Me.Load__MapOperationCompleted Is Nothing) Then
                Me.Load__MapOperationCompleted = AddressOf Me.OnLoad__MapOperationCompleted
            End If
            ' sCode and sMap go in the synchronous signature's order, and the "Load__Map" name
            ' ties the async message to that method's base64 return mapping.
            Me.InvokeAsync("Load__Map", New Object() {sCode, sMap}, Me.Load__MapOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
