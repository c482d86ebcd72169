' Exposes a group of remote SOAP operations as methods on the Service1 web-service client, where
' the remote operations read and save records keyed by a location number and read, add and update
' accounts. Each operation can have up to three forms: a blocking function that calls Invoke and
' casts the array it returns, a short Async overload that passes Nothing as userState, and a full
' Async overload that starts InvokeAsync with a completion delegate created on first use. When an
' asynchronous call ends, the matching private On...OperationCompleted handler unwraps the
' InvokeCompletedEventArgs and raises that operation's Completed event on this instance. The Load
' functions take sBox ByRef and copy a second response value back into it, while the Save and
' account functions read only the first.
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
        ''' Starts the remote call without blocking. The delegate field is filled the first time
        ''' this runs and reused after that, so every call of this operation on the same instance
        ''' shares one callback. A non-Nothing userState comes back unchanged in the completion
        ''' event and must differ from the state of any call of this instance still in progress, or
        ''' SoapHttpClientProtocol rejects it.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Load_Lock_GenOperationCompleted
            End If
            ' The string names the client method that Invoke finds by reflection to read its SOAP
            ' attribute and parameter list. It must match that method's name exactly, and the
            ' array must list the arguments in that method's parameter order: sBox, sCode, Loc_Id.
            Me.InvokeAsync("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_GenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the end of the call as a SendOrPostCallback, posted to the synchronization
        ''' context that was current when InvokeAsync started. A fault or a cancellation does not
        ''' throw here; it arrives in Error and Cancelled.
        ''' </summary>
        Private Sub Onlsd__Load_Lock_GenOperationCompleted(ByVal arg As Object)
            ' lsd__Load_Lock_GenCompletedEvent is the delegate field VB creates behind the event.
            ' When no handler is attached, the result, any error and the userState are discarded
            ' without notice.
            If (Not (Me.lsd__Load_Lock_GenCompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object, so this cast recovers the
                ' InvokeCompletedEventArgs that the protocol passes to every completion callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes on the whole response array, the Error, the Cancelled flag and the
                ' caller's userState, so subscribers see exactly what InvokeAsync produced.
                RaiseEvent lsd__Load_Lock_GenCompleted(Me, New lsd__Load_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The server matches requests on the SOAPAction and the namespaces. With literal Wrapped
        ''' style, the request element takes the operation name and its child elements take the
        ''' parameter names, so renaming sBox, sCode or Loc_Id changes the XML that is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Lock_Serv", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke blocks until the response is parsed and throws on a SOAP fault or a transport
            ' error. The array it returns holds the return value first and then each ByRef
            ' parameter in declaration order, which here is only sBox.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            ' Replaces the caller's sBox with the copy the server returned, so after the call the
            ' variable passed in no longer holds the value that was sent.
            sBox = CType(results(1),String)
            ' Index 0 is always the operation's return value, whatever ByRef parameters the method
            ' has.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completion event carries no state that could tell
        ''' overlapping calls apart.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload takes sBox ByVal. Unlike the blocking form, the server's returned sBox
        ''' reaches the caller only through the completion event's results, after the return value,
        ''' and never through the argument.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
            End If
            ' Returns at once, while the SOAP exchange runs in the background.
            ' Onlsd__Load_Lock_ServOperationCompleted runs when the exchange ends, on success and
            ' on failure alike.
            Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same unwrap-and-raise step as the other completion handlers, tied to the Load_Lock_Serv
        ''' event and its own event-args type.
        ''' </summary>
        Private Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
            ' The test reads the event's backing field, so raising happens only when at least one
            ' handler is attached.
            If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event-args object receives Results in full, so it can expose both the
                ' returned string and the returned sBox.
                RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loc_Id is a Single, so whole numbers above 16,777,216 cannot all be sent exactly. For
        ''' example, 16,777,217 goes over the wire as 16,777,216.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Oth_Billing", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is ByVal here, so the response array carries only the return value, and nothing
            ' past index 0 is read.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' Throws InvalidCastException if the server returns a non-string element, and returns
            ' Nothing if the server returns nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short form that passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is created once per client instance, so later calls skip the
        ''' AddressOf and reuse the same delegate.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Save_Oth_BillingOperationCompleted
            End If
            ' The array order must stay sBox, sCode, Loc_Id to match the blocking method's
            ' signature that Invoke reflects on.
            Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the protocol's generic completion into the typed lsd__Save_Oth_BillingCompleted
        ''' event.
        ''' </summary>
        Private Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the outcome of the save, including any fault, is lost.
            If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Billing load operation. It pairs with lsd__Save_Oth_Billing and sends the same three
        ''' arguments to a different SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Oth_Billing", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The wrapped response is expected to hold a result element and an sBox element, and
            ' Invoke places them at 0 and 1.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' Assigning through ByRef means any caller that passed a field or variable sees it
            ' overwritten even when the return value is ignored.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so CancelAsync cannot target this call by its state.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The first call stores the completion delegate, and later calls reuse it.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
            End If
            ' The method name string must match the blocking function exactly, including the case
            ' and the double underscore.
            Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__Load_Oth_BillingCompleted with the full response array, so handlers can read
        ''' both values.
        ''' </summary>
        Private Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The name contains a double underscore before Disp (Save_Oth__Disp), while the load side
        ''' uses a single one (Load_Oth_Disp). The attribute, the method name and the Invoke strings
        ''' must keep each spelling exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Oth__Disp", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Blocks the calling thread for the whole round trip, and the client's Timeout setting
            ' bounds the wait.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Short form that forwards Nothing as the userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth__DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Up to the point of completion this works like every other full Async overload: it
        ''' creates the delegate lazily and then calls InvokeAsync.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__DispOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__DispOperationCompleted = AddressOf Me.Onlsd__Save_Oth__DispOperationCompleted
            End If
            ' The string here must be lsd__Save_Oth__Disp with the double underscore, or Invoke
            ' will not find the method.
            Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished call, and returns without doing anything when no one listens.
        ''' </summary>
        Private Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Counterpart load operation for the Disp save above, and its name uses a single
        ''' underscore.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Oth_Disp", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same response layout as the other Load functions: the return value at 0 and sBox at
            ' 1.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
            ' The caller's sBox is replaced before the function returns, even though the return
            ' value is read afterwards.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is passed by value into the array, so this call never changes the caller's
        ''' variable.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_DispOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_DispOperationCompleted = AddressOf Me.Onlsd__Load_Oth_DispOperationCompleted
            End If
            ' Starts the background request, and Onlsd__Load_Oth_DispOperationCompleted receives
            ' the result.
            Me.InvokeAsync("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_DispOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the results, the error, the cancellation flag and the state into
        ''' lsd__Load_Oth_DispCompletedEventArgs.
        ''' </summary>
        Private Sub Onlsd__Load_Oth_DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Oth_DispCompleted(Me, New lsd__Load_Oth_DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ship save operation. It follows the same double-underscore spelling as Save_Oth__Disp.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Oth__Ship", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' A fault raised by the server surfaces here as an exception thrown by Invoke, not as
            ' a return value.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires the Ship save completion callback, then starts the request.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
            End If
            ' The array holds three elements in signature order, and a fourth or a reordered
            ' element would not match the wrapped request.
            Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles the end of the Ship save and raises its typed event only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ship load operation. It returns a string and writes the server's sBox back to the
        ''' caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Oth_Ship", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Index 1 exists only because sBox is ByRef in this signature. The Save functions have
            ' no such element.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
            ' Copies the server's sBox into the caller's variable.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the cached callback after the first call.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_ShipOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_ShipOperationCompleted = AddressOf Me.Onlsd__Load_Oth_ShipOperationCompleted
            End If
            ' The name string must match lsd__Load_Oth_Ship exactly.
            Me.InvokeAsync("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_ShipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the Ship load result through lsd__Load_Oth_ShipCompleted.
        ''' </summary>
        Private Sub Onlsd__Load_Oth_ShipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Oth_ShipCompleted(Me, New lsd__Load_Oth_ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parts load operation, with the same argument types and the same ByRef sBox pattern as
        ''' the other Load functions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Parts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Sends sBox, sCode and Loc_Id, and the reply carries the return value and an updated
            ' sBox.
            Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
            ' Updates the caller's sBox before the string result is returned.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate on first use, then starts lsd__Load_Parts in the
        ''' background.
        ''' </summary>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Load_PartsOperationCompleted = AddressOf Me.Onlsd__Load_PartsOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_PartsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the finished lsd__Load_Parts call into the lsd__Load_PartsCompleted event.
        ''' </summary>
        Private Sub Onlsd__Load_PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_PartsCompleted(Me, New lsd__Load_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parts save operation. sBox is ByVal here, so the caller's copy is left as it was.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Parts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Only index 0 is read, because this signature has no ByRef parameters.
            Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily wires the parts save callback and starts the request.
        ''' </summary>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__Save_PartsCompleted when at least one handler is attached.
        ''' </summary>
        Private Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oNat is sent as an XML boolean, so it travels as true or false. Unlike the lsd
        ''' operations, this one takes no location number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/acc_Load_Accounts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Load_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean) As String
            ' The three-element array follows the signature order sBox, sCode, oNat.
            Dim results() As Object = Me.Invoke("acc_Load_Accounts", New Object() {sBox, sCode, oNat})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean)
            Me.acc_Load_AccountsAsync(sBox, sCode, oNat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback pattern, applied to acc_Load_Accounts with its Boolean third
        ''' argument.
        ''' </summary>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean, ByVal userState As Object)
            If (Me.acc_Load_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Load_AccountsOperationCompleted = AddressOf Me.Onacc_Load_AccountsOperationCompleted
            End If
            Me.InvokeAsync("acc_Load_Accounts", New Object() {sBox, sCode, oNat}, Me.acc_Load_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises acc_Load_AccountsCompleted with the response and the outcome of the call.
        ''' </summary>
        Private Sub Onacc_Load_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Load_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Load_AccountsCompleted(Me, New acc_Load_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Date is a value type and cannot be Nothing. Passing Nothing sends the minimum Date
        ''' value. XmlSerializer writes sDate as an xs:dateTime whose offset suffix depends on the
        ''' value's Kind: Utc adds Z, Local adds the machine's offset, and Unspecified adds none.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/acc_Add_New_Accounts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Add_New_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date) As String
            ' Sends four values in signature order, and the date keeps its time of day as well.
            Dim results() As Object = Me.Invoke("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date)
            Me.acc_Add_New_AccountsAsync(sBox, sCode, oCom, sDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Wires the add-accounts callback once per instance, then starts the request.
        ''' </summary>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal userState As Object)
            If (Me.acc_Add_New_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Add_New_AccountsOperationCompleted = AddressOf Me.Onacc_Add_New_AccountsOperationCompleted
            End If
            ' The array order sBox, sCode, oCom, sDate must match the blocking method's parameter
            ' order.
            Me.InvokeAsync("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate}, Me.acc_Add_New_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished add-accounts call into its typed event.
        ''' </summary>
        Private Sub Onacc_Add_New_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Add_New_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Add_New_AccountsCompleted(Me, New acc_Add_New_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as acc_Add_New_Accounts plus ID, a String that is sent fifth and travels
        ''' as its own element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/acc_Update_Accounts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Update_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String) As String
            ' Because ID is last in the signature, it must also be last in the array.
            Dim results() As Object = Me.Invoke("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the userState.
        ''' </summary>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String)
            Me.acc_Update_AccountsAsync(sBox, sCode, oCom, sDate, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState comes sixth here, after ID. It is not sent to the server and only returns
        ''' in the completion event.
        ''' </summary>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String, ByVal userState As Object)
            If (Me.acc_Update_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Update_AccountsOperationCompleted = AddressOf Me.Onacc_Update_AccountsOperationCompleted
            End If
            ' Starts acc_Update_Accounts with five values in signature order.
            Me.InvokeAsync("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID}, Me.acc_Update_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises acc_Update_AccountsCompleted with the response array, the error, the cancellation
        ''' flag and the caller's state.
        ''' </summary>
        Private Sub Onacc_Update_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Update_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Update_AccountsCompleted(Me, New acc_Update_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
