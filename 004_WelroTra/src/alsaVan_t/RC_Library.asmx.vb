' Wraps a set of remote SOAP operations as ordinary .NET methods on a client built on
' SoapHttpClientProtocol. Each operation sends a box string, a code string and a Loc_Id number
' (acc_Load_Accounts sends a Boolean instead) and gets a string back. Blocking forms call Invoke
' and unpack the returned object array. Load forms also copy an updated sBox back into the caller
' from the second slot of that array. Async forms call InvokeAsync, passing a per-operation
' callback field that they fill on first use, and the callback later turns the base-class result
' into the matching Completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t
Partial Public Class Service1
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Starts lsd__Save_Loc_Add without blocking. The reply later reaches
    ''' Onlsd__Save_Loc_AddOperationCompleted, which raises lsd__Save_Loc_AddCompleted. userState
    ''' comes back unchanged in the event arguments, so a caller running several calls at once can
    ''' match each reply to its request.
    ''' </summary>
    Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        ' The callback delegate is created once and then kept in the field. Later calls on this
        ' client reuse the same delegate instead of building a new one each time.
        If (Me.lsd__Save_Loc_AddOperationCompleted Is Nothing) Then
            Me.lsd__Save_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Save_Loc_AddOperationCompleted
        End If
        ' The values must be listed in the declared parameter order, because the base class maps
        ' them to request elements by position. Swapping sCode and sBox here would send each value
        ' under the other's element.
        Me.InvokeAsync("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_AddOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs after the reply or a failure arrives. It is posted through the synchronization context
    ''' that was current when the call began, so in a UI application handlers run on the thread that
    ''' started the call.
    ''' </summary>
    Private Sub Onlsd__Save_Loc_AddOperationCompleted(ByVal arg As Object)
        ' If no handler is attached, the outcome is dropped without notice, including any error or
        ' cancellation.
        If (Not (Me.lsd__Save_Loc_AddCompletedEvent) Is Nothing) Then
            ' arg is typed Object only to fit the SendOrPostCallback signature. Casting it back
            ' exposes Results, Error, Cancelled and UserState.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The four values are forwarded unchanged. When Error is set or Cancelled is true,
            ' Results holds no usable reply, so handlers should check those two before reading the
            ' result.
            RaiseEvent lsd__Save_Loc_AddCompleted(Me, New lsd__Save_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Blocking call: it sends the three values, waits for the reply, and then overwrites the
    ''' caller's sBox variable with the box string the service returns. The attribute fixes the SOAP
    ''' action and the namespaces of the wrapped request and response elements. With Wrapped style,
    ''' the parameters travel inside one element named after the operation, so editing any of these
    ''' strings stops the request from matching the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Load_Loc_Add", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Load_Loc_Add(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Invoke looks up this method by the name given here to read its SOAP attribute, so the
        ' string must equal the method name exactly. The returned array holds the return value
        ' first, then each ByRef parameter in declaration order.
        Dim results() As Object = Me.Invoke("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id})
        ' Slot 1 is the server's sBox. A caller that passed "A" may get a different string back,
        ' or Nothing when the response carries no value for it.
        sBox = CType(results(1), String)
        ' Slot 0 is the operation's own return value. The cast leaves Nothing as Nothing.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Passes Nothing as userState. Two overlapping calls started this way cannot be told apart
    ''' when their Completed events fire.
    ''' </summary>
    Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Load_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' sBox is ByVal here, unlike in the blocking form. The box string the service sends back
    ''' reaches the caller only through the Results carried by lsd__Load_Loc_AddCompleted, at the
    ''' same slot 1 the blocking form reads.
    ''' </summary>
    Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        ' Lazy setup of the completion delegate. The field is shared by every async call of this
        ' operation on this client instance.
        If (Me.lsd__Load_Loc_AddOperationCompleted Is Nothing) Then
            Me.lsd__Load_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Load_Loc_AddOperationCompleted
        End If
        Me.InvokeAsync("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_AddOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Wraps the base-class result in the operation's own event-argument type, so handlers receive
    ''' it through lsd__Load_Loc_AddCompleted.
    ''' </summary>
    Private Sub Onlsd__Load_Loc_AddOperationCompleted(ByVal arg As Object)
        ' Without subscribers, the reply, including a returned sBox, is discarded.
        If (Not (Me.lsd__Load_Loc_AddCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Load_Loc_AddCompleted(Me, New lsd__Load_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Save form of the Gen lock operation. sBox goes out ByVal, so only the single returned string
    ''' comes back, and the caller's variables are never changed.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Save_Lock_Gen", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Save_Lock_Gen(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Loc_Id travels as a Single, which holds whole numbers exactly only up to 16,777,216. For
        ' example, 16,777,217 is rounded and sent as 16,777,216.
        Dim results() As Object = Me.Invoke("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
        ' A save reply carries only the return value, so only slot 0 is read.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Same as the four-argument overload with a Nothing userState.
    ''' </summary>
    Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Save_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Each operation keeps its own callback field. Completions of lsd__Save_Lock_Gen therefore
    ''' never raise another operation's event.
    ''' </summary>
    Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Save_Lock_GenOperationCompleted Is Nothing) Then
            Me.lsd__Save_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Save_Lock_GenOperationCompleted
        End If
        Me.InvokeAsync("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_GenOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Converts the generic completion result into lsd__Save_Lock_GenCompletedEventArgs and raises
    ''' the event only when a handler is attached.
    ''' </summary>
    Private Sub Onlsd__Save_Lock_GenOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Save_Lock_GenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Save_Lock_GenCompleted(Me, New lsd__Save_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Save form of the Serv lock operation. It has the same shape as the Gen save: three values go
    ''' in, one string comes out, and the call blocks until the reply or an exception arrives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Save_Lock_Serv", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Save_Lock_Serv(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Any SOAP fault or transport failure from Invoke surfaces here as an exception thrown to
        ' the caller. The asynchronous form reports it instead through the event's Error property.
        Dim results() As Object = Me.Invoke("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Save_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Starting a new call stores the callback only when the field is still Nothing, so repeated
    ''' calls leave the first delegate in place.
    ''' </summary>
    Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Save_Lock_ServOperationCompleted Is Nothing) Then
            Me.lsd__Save_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Save_Lock_ServOperationCompleted
        End If
        Me.InvokeAsync("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_ServOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Called once per finished async call, whether it succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub Onlsd__Save_Lock_ServOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Save_Lock_ServCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Save_Lock_ServCompleted(Me, New lsd__Save_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Load form of the Gen lock operation. The ByRef sBox is both sent to the service and replaced
    ''' by the value the service returns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Load_Lock_Gen", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Load_Lock_Gen(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        Dim results() As Object = Me.Invoke("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
        ' Reads slot 1 before returning slot 0. If the reply leaves sBox empty, the caller's
        ' variable is set to Nothing rather than kept.
        sBox = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Load_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' The async Load form cannot write back into sBox. Handlers must read the updated box from the
    ''' event arguments.
    ''' </summary>
    Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Load_Lock_GenOperationCompleted Is Nothing) Then
            Me.lsd__Load_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Load_Lock_GenOperationCompleted
        End If
        Me.InvokeAsync("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_GenOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises lsd__Load_Lock_GenCompleted with the full result array, so both the return value and
    ''' the returned sBox are available to the handler.
    ''' </summary>
    Private Sub Onlsd__Load_Lock_GenOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Load_Lock_GenCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Load_Lock_GenCompleted(Me, New lsd__Load_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Load form of the Serv lock operation, with the same two-slot reply as the Gen load. The
    ''' return value is in slot 0 and the new sBox is in slot 1.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Load_Lock_Serv", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' The operation name string must stay identical to this method's name, or the base class
        ' cannot find the attribute that carries the SOAP action.
        Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
        sBox = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Forwards userState so the caller can cancel this particular call through the base class, or
    ''' recognize its reply, by the same object.
    ''' </summary>
    Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
            Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
        End If
        Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Routes the finished Serv load into its own event. Handlers of the Gen load are not invoked.
    ''' </summary>
    Private Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Save form of the billing operation. It returns only the service's string, so sBox is left
    ''' untouched on the caller's side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Save_Oth_Billing", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Loc_Id is boxed into the object array as a Single and serialized from there. Any
        ' rounding of large identifiers has already happened at the caller's conversion.
        Dim results() As Object = Me.Invoke("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Save_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' The three-argument overload reaches this method with userState Nothing.
    ''' </summary>
    Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Save_Oth_BillingOperationCompleted Is Nothing) Then
            Me.lsd__Save_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Save_Oth_BillingOperationCompleted
        End If
        Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Like the other completion routines, this one does nothing when
    ''' lsd__Save_Oth_BillingCompleted has no subscribers.
    ''' </summary>
    Private Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Load form of the billing operation. The caller's sBox is replaced by the service's reply
    ''' value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Load_Oth_Billing", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Values are packed in the order sBox, sCode, Loc_Id. The reply array has the return value
        ' first and sBox second.
        Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
        ' The cast to String accepts Nothing. A reply value of another type would make the cast
        ' throw InvalidCastException.
        sBox = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Async billing load. The returned box arrives in the Completed event, not in the caller's
    ''' variable.
    ''' </summary>
    Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
            Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
        End If
        Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion handler for the billing load. It hands the base-class result to
    ''' lsd__Load_Oth_BillingCompleted.
    ''' </summary>
    Private Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The action name, the method name and the Invoke string all spell this operation with a
    ''' double underscore before Disp, while the matching load uses a single one. All three must
    ''' keep exactly this spelling to match the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Save_Oth__Disp", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Only the return value is read, since sBox is sent ByVal.
        Dim results() As Object = Me.Invoke("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Save_Oth__DispAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Uses the double-underscore field and callback names, consistent with this operation's
    ''' spelling.
    ''' </summary>
    Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Save_Oth__DispOperationCompleted Is Nothing) Then
            Me.lsd__Save_Oth__DispOperationCompleted = AddressOf Me.Onlsd__Save_Oth__DispOperationCompleted
        End If
        Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raised events carry invokeArgs.UserState, which is the same object that was passed to
    ''' lsd__Save_Oth__DispAsync.
    ''' </summary>
    Private Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Load form of the Disp operation, spelled with a single underscore. It replaces the caller's
    ''' sBox with the service's value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Load_Oth_Disp", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Results are returned only after the full reply has been read. An exception from Invoke
        ' leaves sBox unchanged, because the assignment below never runs.
        Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
        sBox = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Asynchronous Disp load. Any failure is reported through the Error property of the event
    ''' arguments rather than thrown.
    ''' </summary>
    Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Load_Oth_DispOperationCompleted Is Nothing) Then
            Me.lsd__Load_Oth_DispOperationCompleted = AddressOf Me.Onlsd__Load_Oth_DispOperationCompleted
        End If
        Me.InvokeAsync("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_DispOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Only runs the cast and raises the event if a handler for lsd__Load_Oth_DispCompleted exists.
    ''' </summary>
    Private Sub Onlsd__Load_Oth_DispOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Load_Oth_DispCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Load_Oth_DispCompleted(Me, New lsd__Load_Oth_DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Save form of the Ship operation. It is spelled with a double underscore before Ship, unlike
    ''' its load counterpart, and returns one string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Save_Oth__Ship", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Send and wait. The single returned string is in slot 0.
        Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' First use stores Onlsd__Save_Oth__ShipOperationCompleted in the field. Every later call
    ''' passes that same delegate to InvokeAsync.
    ''' </summary>
    Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
            Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
        End If
        Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Turns the finished Ship save into lsd__Save_Oth__ShipCompleted. Error and Cancelled are
    ''' passed through so handlers can tell a failed save from a successful one.
    ''' </summary>
    Private Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Load form of the Ship operation. It has the same two-slot reply as the other loads, and the
    ''' caller's sBox is replaced.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Load_Oth_Ship", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
        ' The caller sees the new sBox only after this assignment, so a caller reusing one
        ' variable for several loads gets the latest reply.
        sBox = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Async Ship load. Its results array has the same layout as the blocking call, so handlers
    ''' find sBox at index 1.
    ''' </summary>
    Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Load_Oth_ShipOperationCompleted Is Nothing) Then
            Me.lsd__Load_Oth_ShipOperationCompleted = AddressOf Me.Onlsd__Load_Oth_ShipOperationCompleted
        End If
        Me.InvokeAsync("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_ShipOperationCompleted, userState)
    End Sub

    Private Sub Onlsd__Load_Oth_ShipOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Load_Oth_ShipCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Load_Oth_ShipCompleted(Me, New lsd__Load_Oth_ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Load form of the Parts operation. It sends sBox, sCode and Loc_Id, and returns both a string
    ''' and an updated sBox.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Load_Parts", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
        ' Same rule as the other loads: slot 1 is written back into the caller's ByRef sBox before
        ' slot 0 is returned.
        sBox = CType(results(1), String)
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' userState is stored by the base class with this call and returned in the event arguments
    ''' when lsd__Load_PartsCompleted is raised.
    ''' </summary>
    Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Load_PartsOperationCompleted Is Nothing) Then
            Me.lsd__Load_PartsOperationCompleted = AddressOf Me.Onlsd__Load_PartsOperationCompleted
        End If
        Me.InvokeAsync("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_PartsOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Completion routine for the Parts load. When no handler is attached, the result, including
    ''' any error, is ignored.
    ''' </summary>
    Private Sub Onlsd__Load_PartsOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Load_PartsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Load_PartsCompleted(Me, New lsd__Load_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Save form of the Parts operation. sBox is only sent, and the service's reply string is the
    ''' sole result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/lsd__Save_Parts", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
        ' Invoke blocks the calling thread until the reply is read or the request fails. Use the
        ' async forms to keep a UI thread responsive.
        Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
        Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
    End Sub

    ''' <summary>
    ''' Creates the completion delegate lazily, then starts the request without waiting for the
    ''' reply.
    ''' </summary>
    Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
        If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
            Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
        End If
        Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises lsd__Save_PartsCompleted with the unchanged base-class result values.
    ''' </summary>
    Private Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
        If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Account load. The third parameter is a Boolean oNat instead of Loc_Id, so it is serialized
    ''' as a boolean element. sBox is ByVal, so only the returned string comes back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pserv.example/pserv/acc_Load_Accounts", RequestNamespace:="http://pserv.example/pserv/", ResponseNamespace:="http://pserv.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function acc_Load_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean) As String
        ' The Boolean is boxed into the parameter array in third position, matching the order of
        ' the method's parameters.
        Dim results() As Object = Me.Invoke("acc_Load_Accounts", New Object() {sBox, sCode, oNat})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Passes Nothing as userState to the four-argument account overload.
    ''' </summary>
    Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean)
        Me.acc_Load_AccountsAsync(sBox, sCode, oNat, Nothing)
    End Sub

    ''' <summary>
    ''' Starts the account load asynchronously. The completion callback is stored once in
    ''' acc_Load_AccountsOperationCompleted and then reused.
    ''' </summary>
    Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean, ByVal userState As Object)
        If (Me.acc_Load_AccountsOperationCompleted Is Nothing) Then
            Me.acc_Load_AccountsOperationCompleted = AddressOf Me.Onacc_Load_AccountsOperationCompleted
        End If
        Me.InvokeAsync("acc_Load_Accounts", New Object() {sBox, sCode, oNat}, Me.acc_Load_AccountsOperationCompleted, userState)
    End Sub

End Class
End Namespace
