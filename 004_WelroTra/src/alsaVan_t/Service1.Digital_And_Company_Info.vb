' Client-side members of a SOAP web-service proxy that call remote document/literal operations.
' Each operation has a blocking function and two asynchronous overloads, and a private completion
' handler. A blocking call passes its arguments to the base class Invoke, which sends a wrapped
' request and returns the reply as an object array. Slot 0 of that array is the return value, and
' slot 1, where present, is the returned ByRef sBox value. An asynchronous call gives the same
' operation name and arguments to InvokeAsync along with a cached callback delegate. When the
' reply, a fault or a cancellation arrives, that callback wraps the framework's completion data in
' an operation-specific event-args object and raises the matching Completed event.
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
        
        ''' <summary>
        ''' Callback for Digital__Fetch asynchronous calls. The base class posts it through the
        ''' synchronization context captured when InvokeAsync was called, so handlers run on that
        ''' context and not necessarily on a network thread.
        ''' </summary>
        Private Sub OnDigital__FetchOperationCompleted(ByVal arg As Object)
            ' The event's backing delegate is Nothing when no handler is subscribed. In that case
            ' the outcome, including any error, is dropped and nothing is raised.
            If (Not (Me.Digital__FetchCompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object by the SendOrPostCallback signature, so
                ' it is cast to reach Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded unchanged. When Error is set or Cancelled is true,
                ' handlers should check those before relying on the result.
                RaiseEvent Digital__FetchCompleted(Me, New Digital__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first string is sent as the SOAPAction header. Wrapped style puts the arguments as
        ''' child elements of a request element named after the operation, in the request namespace.
        ''' Literal means XmlSerializer rules apply with no SOAP encoding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/Digital__Fetch_Headsup", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch_Headsup(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' Invoke finds this method by the name string to read its attribute and parameter
            ' metadata, so the string must equal the method name exactly. Values are bound to
            ' parameters by array position. The call blocks until the reply arrives and throws on
            ' a SOAP fault or transport failure.
            Dim results() As Object = Me.Invoke("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho})
            ' The reply's return element is deserialized as the declared Integer type, so slot 0
            ' holds a boxed Integer and CType unboxes it.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so handlers cannot tell overlapping calls of this operation
        ''' apart by UserState.
        ''' </summary>
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            Me.Digital__Fetch_HeadsupAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in a field, so later calls
            ' reuse one SendOrPostCallback instead of allocating a new one.
            If (Me.Digital__Fetch_HeadsupOperationCompleted Is Nothing) Then
                Me.Digital__Fetch_HeadsupOperationCompleted = AddressOf Me.OnDigital__Fetch_HeadsupOperationCompleted
            End If
            ' Returns at once. The operation name is the same string the blocking method uses,
            ' which makes InvokeAsync serialize with that method's attribute and parameter
            ' metadata. userState travels untouched to the completed event and is the key the base
            ' class CancelAsync matches.
            Me.InvokeAsync("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho}, Me.Digital__Fetch_HeadsupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Digital__Fetch_Headsup. It converts the framework arguments into
        ''' this operation's own event-args type so subscribers get its result through that type.
        ''' </summary>
        Private Sub OnDigital__Fetch_HeadsupOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Fetch_HeadsupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Fetch_HeadsupCompleted(Me, New Digital__Fetch_HeadsupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-string wrapped request. The action URI ends with the operation name, and the client
        ''' sends whatever this attribute holds, so a typo here goes to the server unchecked.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/Digital__Nab_Data", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Nab_Data(ByVal Local_Code As String, ByVal Call_ID As String) As String
            ' Order is Local_Code then Call_ID. Swapping them in the array would send each value
            ' under the other's element name, because binding is positional.
            Dim results() As Object = Me.Invoke("Digital__Nab_Data", New Object() {Local_Code, Call_ID})
            ' The return element is read as a String, so CType only casts the reference and does
            ' no parsing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand overload with no caller state. It forwards to the overload below with Nothing.
        ''' </summary>
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String)
            Me.Digital__Nab_DataAsync(Local_Code, Call_ID, Nothing)
        End Sub
        
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String, ByVal userState As Object)
            ' Lazy one-time setup of the cached callback, the same as for every other operation in
            ' this class.
            If (Me.Digital__Nab_DataOperationCompleted Is Nothing) Then
                Me.Digital__Nab_DataOperationCompleted = AddressOf Me.OnDigital__Nab_DataOperationCompleted
            End If
            ' Call_ID and Local_Code go in the same positions as in the blocking call, so both
            ' paths produce the same request body.
            Me.InvokeAsync("Digital__Nab_Data", New Object() {Local_Code, Call_ID}, Me.Digital__Nab_DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Digital__Nab_DataCompleted only if someone listens. Results, error, cancellation
        ''' flag and state pass through as received.
        ''' </summary>
        Private Sub OnDigital__Nab_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Nab_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Nab_DataCompleted(Me, New Digital__Nab_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operation keyed by Local_Code alone, so the request wrapper holds a single child
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/Digital__Accepted", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Accepted(ByVal Local_Code As String) As String
            ' A one-element argument array still goes through the same name-based metadata lookup.
            Dim results() As Object = Me.Invoke("Digital__Accepted", New Object() {Local_Code})
            ' The returned string is handed back as-is, and no parsing happens on the client.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Handlers then see Nothing in UserState for this call.
        ''' </summary>
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String)
            Me.Digital__AcceptedAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String, ByVal userState As Object)
            ' The delegate field starts as Nothing, and this first assignment is the only place it
            ' is set for this operation.
            If (Me.Digital__AcceptedOperationCompleted Is Nothing) Then
                Me.Digital__AcceptedOperationCompleted = AddressOf Me.OnDigital__AcceptedOperationCompleted
            End If
            ' The result comes only through Digital__AcceptedCompleted. This method itself reports
            ' nothing back.
            Me.InvokeAsync("Digital__Accepted", New Object() {Local_Code}, Me.Digital__AcceptedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached, a failed Digital__Accepted call goes unnoticed because its
        ''' Error is never surfaced.
        ''' </summary>
        Private Sub OnDigital__AcceptedOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__AcceptedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__AcceptedCompleted(Me, New Digital__AcceptedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-argument operation. Its SOAPAction and wrapper names follow the same namespace as
        ''' every other operation here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/Digital__Headers", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Headers(ByVal Local_Code As String) As String
            ' The name string "Digital__Headers" must keep its double underscore to match the
            ' method and its attribute.
            Dim results() As Object = Me.Invoke("Digital__Headers", New Object() {Local_Code})
            ' Slot 0 is the only slot, because the method has no ByRef parameters.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing state.
        ''' </summary>
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String)
            Me.Digital__HeadersAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            ' Reusing the cached delegate keeps one callback instance per operation for the life
            ' of the proxy.
            If (Me.Digital__HeadersOperationCompleted Is Nothing) Then
                Me.Digital__HeadersOperationCompleted = AddressOf Me.OnDigital__HeadersOperationCompleted
            End If
            ' Local_Code is the only payload, placed at position 0 as in the blocking call.
            Me.InvokeAsync("Digital__Headers", New Object() {Local_Code}, Me.Digital__HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds Digital__HeadersCompletedEventArgs from the framework's completion data and
        ''' raises the event.
        ''' </summary>
        Private Sub OnDigital__HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__HeadersCompleted(Me, New Digital__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name has three underscores after Digital. The action URI, the Invoke
        ''' string and the method name all carry the same spelling, and the lookup depends on it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/Digital___Headsup_Headers", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Headsup_Headers(ByVal Local_Code As String) As String
            ' If this string were shortened to two underscores, Invoke would not find a matching
            ' method and the call would fail before anything is sent.
            Dim results() As Object = Me.Invoke("Digital___Headsup_Headers", New Object() {Local_Code})
            ' Returns the server's string directly from slot 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience form that supplies Nothing for userState.
        ''' </summary>
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String)
            Me.Digital___Headsup_HeadersAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            ' The cached delegate is specific to this operation and points at its own completion
            ' handler below.
            If (Me.Digital___Headsup_HeadersOperationCompleted Is Nothing) Then
                Me.Digital___Headsup_HeadersOperationCompleted = AddressOf Me.OnDigital___Headsup_HeadersOperationCompleted
            End If
            ' The async request uses the same three-underscore name as the blocking method.
            Me.InvokeAsync("Digital___Headsup_Headers", New Object() {Local_Code}, Me.Digital___Headsup_HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised through the context captured by InvokeAsync, not from inside this
        ''' proxy's caller.
        ''' </summary>
        Private Sub OnDigital___Headsup_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Headsup_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Headsup_HeadersCompleted(Me, New Digital___Headsup_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-string operation taking Local_Code and JobID, wrapped in an element named after the
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/Digital___Get_PO", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO(ByVal Local_Code As String, ByVal JobID As String) As String
            ' JobID must stay at index 1 to be bound to the second parameter.
            Dim results() As Object = Me.Invoke("Digital___Get_PO", New Object() {Local_Code, JobID})
            ' The server's reply string is returned as-is.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing state.
        ''' </summary>
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String)
            Me.Digital___Get_POAsync(Local_Code, JobID, Nothing)
        End Sub
        
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String, ByVal userState As Object)
            ' Created once per proxy instance, then reused.
            If (Me.Digital___Get_POOperationCompleted Is Nothing) Then
                Me.Digital___Get_POOperationCompleted = AddressOf Me.OnDigital___Get_POOperationCompleted
            End If
            ' Argument order matches the blocking call, so both paths send identical request
            ' bodies.
            Me.InvokeAsync("Digital___Get_PO", New Object() {Local_Code, JobID}, Me.Digital___Get_POOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Digital___Get_POCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnDigital___Get_POOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Get_POCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Get_POCompleted(Me, New Digital___Get_POCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sBox, sCode and Loc_Id form the argument shape shared by every lsd__ operation below.
        ''' Loc_Id is a Single, sent as an xs:float, and holds whole numbers exactly only up to
        ''' 16,777,216. For example, a location value of 16,777,217 becomes 16,777,216 before it is
        ''' sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Save_Company_Info", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Company_Info(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Loc_Id is boxed as a Single in the array, so its type on the wire follows the
            ' parameter declaration and not the caller's original numeric type.
            Dim results() As Object = Me.Invoke("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' Save operations pass sBox ByVal, so only the return string comes back.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so overlapping saves cannot be told apart in the handler by
        ''' state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The lazily cached callback is shared by every asynchronous save of company info on
            ' this proxy instance.
            If (Me.lsd__Save_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Save_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Save_Company_InfoOperationCompleted
            End If
            ' Same array order as the blocking save. sBox at 0, sCode at 1 and Loc_Id at 2 map to
            ' the wrapped elements in that order.
            Me.InvokeAsync("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Company_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the save outcome to lsd__Save_Company_InfoCompleted subscribers, or discards it
        ''' when there are none.
        ''' </summary>
        Private Sub Onlsd__Save_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Company_InfoCompleted(Me, New lsd__Save_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ByRef sBox makes this an in/out parameter. The caller's value is sent in the request,
        ''' and the server's returned value replaces it after the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Load_Company_Info", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Info(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is sent with its current contents, so whatever the caller put there reaches the
            ' server as input.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' ByRef values follow the return value in the results array in declaration order. sBox
            ' is the only ByRef parameter, so it sits in slot 1. If Invoke throws, this line never
            ' runs and the caller's variable keeps its original value.
            sBox = CType(results(1),String)
            ' Slot 0 is still the function's own return string, separate from the updated sBox.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The asynchronous overloads take sBox ByVal, so the caller's variable is never updated.
        ''' The returned box value reaches handlers only through slot 1 of the Results carried in
        ''' the completed event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the callback on first use.
            If (Me.lsd__Load_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Load_Company_InfoOperationCompleted
            End If
            ' The sBox value sent here is an input only. Its reply copy comes back in the event's
            ' results.
            Me.InvokeAsync("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Results array passed on holds both the return string and the returned sBox.
        ''' </summary>
        Private Sub Onlsd__Load_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Company_InfoCompleted(Me, New lsd__Load_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save counterpart with the same three-argument shape. Nothing is written back to the
        ''' caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Save_Comp_Oth", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Comp_Oth(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The values are bound by position to sBox, sCode and Loc_Id.
            Dim results() As Object = Me.Invoke("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id})
            ' Only the return string is read, because sBox is ByVal here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Comp_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Lazy creation of this operation's cached completion delegate.
            If (Me.lsd__Save_Comp_OthOperationCompleted Is Nothing) Then
                Me.lsd__Save_Comp_OthOperationCompleted = AddressOf Me.Onlsd__Save_Comp_OthOperationCompleted
            End If
            ' Same name string and argument order as lsd__Save_Comp_Oth.
            Me.InvokeAsync("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Comp_OthOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__Save_Comp_OthCompleted with the framework's outcome when a handler is
        ''' attached.
        ''' </summary>
        Private Sub Onlsd__Save_Comp_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Comp_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Comp_OthCompleted(Me, New lsd__Save_Comp_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another save with the shared sBox, sCode and Loc_Id shape, under its own action URI.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Save_MSA_Zip", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_MSA_Zip(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The Single Loc_Id goes out as a float, with the same 16,777,216 exact-integer limit.
            Dim results() As Object = Me.Invoke("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id})
            ' Returns the server's string from slot 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing state.
        ''' </summary>
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_MSA_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The callback is created once and then reused.
            If (Me.lsd__Save_MSA_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Save_MSA_ZipOperationCompleted = AddressOf Me.Onlsd__Save_MSA_ZipOperationCompleted
            End If
            ' The request is identical to the one the blocking save sends.
            Me.InvokeAsync("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_MSA_ZipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Drops the outcome if nobody has subscribed to lsd__Save_MSA_ZipCompleted.
        ''' </summary>
        Private Sub Onlsd__Save_MSA_ZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_MSA_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_MSA_ZipCompleted(Me, New lsd__Save_MSA_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load operation with an in/out sBox, like lsd__Load_Company_Info.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Load_Company_Oth", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Oth(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The current sBox is sent as request input.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id})
            ' Slot 1 carries the server's sBox and overwrites the caller's variable, but only when
            ' the call succeeds.
            sBox = CType(results(1),String)
            ' The return string comes from slot 0, independent of sBox.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The ByVal sBox here means the caller's variable stays unchanged. Handlers read the
        ''' returned box from the event results.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Cached on first asynchronous use.
            If (Me.lsd__Load_Company_OthOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_OthOperationCompleted = AddressOf Me.Onlsd__Load_Company_OthOperationCompleted
            End If
            ' Sends the same three values in the same order as the blocking load.
            Me.InvokeAsync("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_OthOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes both result slots through to lsd__Load_Company_OthCompletedEventArgs.
        ''' </summary>
        Private Sub Onlsd__Load_Company_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Company_OthCompleted(Me, New lsd__Load_Company_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In/out load, with a lowercase "loc" in its name that must be matched exactly in the
        ''' Invoke string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Load_loc_Zip", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_loc_Zip(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The name string repeats the lowercase spelling. Any case change would break the
            ' name-based method lookup.
            Dim results() As Object = Me.Invoke("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id})
            ' Writes the server's sBox back to the caller from slot 1.
            sBox = CType(results(1),String)
            ' Returns slot 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_loc_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The callback is created once per proxy instance.
            If (Me.lsd__Load_loc_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Load_loc_ZipOperationCompleted = AddressOf Me.Onlsd__Load_loc_ZipOperationCompleted
            End If
            ' The async call sends sBox as input only.
            Me.InvokeAsync("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_loc_ZipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event results include slot 1 with the returned sBox.
        ''' </summary>
        Private Sub Onlsd__Load_loc_ZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_loc_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_loc_ZipCompleted(Me, New lsd__Load_loc_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save form for the location pair. Compare lsd__Load_Loc_MSA below, which also returns
        ''' sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Save_Loc_MSA", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_MSA(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Arguments are bound positionally to sBox, sCode and Loc_Id.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            ' Only the return value is read.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the completion delegate.
            If (Me.lsd__Save_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Save_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Save_Loc_MSAOperationCompleted
            End If
            ' Same request as the blocking save.
            Me.InvokeAsync("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_MSAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__Save_Loc_MSACompleted if there is a subscriber.
        ''' </summary>
        Private Sub Onlsd__Save_Loc_MSAOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Loc_MSACompleted(Me, New lsd__Save_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In/out load matching lsd__Save_Loc_MSA. The caller's sBox is sent and then replaced by
        ''' the server's copy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Load_Loc_MSA", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_MSA(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Sends sBox, sCode and Loc_Id in declared order.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            ' Slot 1 becomes the new sBox. A thrown fault leaves the caller's variable untouched.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' ByVal sBox, so the returned box is available only from the event results.
        ''' </summary>
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Cached on first use.
            If (Me.lsd__Load_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Load_Loc_MSAOperationCompleted
            End If
            ' The request body is the same as in the blocking load.
            Me.InvokeAsync("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_MSAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards both result slots to lsd__Load_Loc_MSACompletedEventArgs.
        ''' </summary>
        Private Sub Onlsd__Load_Loc_MSAOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Loc_MSACompleted(Me, New lsd__Load_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save operation with the shared three-argument shape, sending an xs:float Loc_Id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/lsd__Save_Loc_Add", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_Add(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Arguments are bound by position, and the call blocks until the server replies or
            ' faults.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that takes userState, passing Nothing as the state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
    End Class
    
End Namespace
