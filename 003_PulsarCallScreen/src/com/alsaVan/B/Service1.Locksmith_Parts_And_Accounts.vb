' Client-side calls to a remote SOAP service that load and save records keyed by a code and a
' location id, and that list, add and update accounts. Each operation has a blocking form and an
' event-based form. The blocking form calls Invoke and unpacks the returned object array. The
' event-based form calls InvokeAsync with a completion callback stored in a field on first use;
' when the reply arrives, that callback wraps the generic InvokeCompletedEventArgs in an
' operation-specific args object and raises the matching Completed event, but only if a handler is
' attached. Load operations send sBox by reference and overwrite it with the server's second
' result, while save and account operations read only the first result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the call and returns at once. A fault, transport error or cancellation is not
        ''' thrown here; it reaches the caller only through the completion event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The completion delegate is created only on the first async call and then kept in the
            ' field, so every later call of this operation reuses the same callback instead of
            ' allocating a new one.
            If (Me.lsd__Load_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Load_Lock_GenOperationCompleted
            End If
            ' The argument array is serialized by position into the wrapped request, so its order
            ' must match the remote parameter order. userState is passed back unchanged in the
            ' completion args, which lets a caller tell overlapping calls apart.
            Me.InvokeAsync("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_GenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this callback with an InvokeCompletedEventArgs, which is why the
        ''' unchecked CType on the next lines succeeds.
        ''' </summary>
        Private Overloads Sub Onlsd__Load_Lock_GenOperationCompleted(ByVal arg As Object)
            ' lsd__Load_Lock_GenCompletedEvent is the backing field Visual Basic creates for the
            ' lsd__Load_Lock_GenCompleted event. It is Nothing while no handler is attached, so
            ' the typed args object is built only when someone is listening.
            If (Not (Me.lsd__Load_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. Results holds
                ' the reply values with the return value first, and Error carries any fault, so a
                ' handler should look at Error before using Results.
                RaiseEvent lsd__Load_Lock_GenCompleted(Me, New lsd__Load_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With Literal use and Wrapped style, the three arguments go out as child elements of an
        ''' lsd__Load_Lock_Serv element in the given request namespace. The return value is read
        ''' from the lsd__Load_Lock_ServResult element named on the return type, so these names must
        ''' match the service description.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Load_Lock_Serv", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Load_Lock_ServResult")> String
            ' Invoke blocks until the reply arrives and throws a SoapException if the server
            ' returns a fault. The name string must equal this method's own name, because Invoke
            ' looks up the method's SOAP metadata by that name.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            ' Because sBox is ByRef, the server's value replaces the caller's string. In a
            ' two-element reply, index 0 is returned and index 1 is written back to sBox.
            sBox = CType(results(1),String)
            ' CType to String gives Nothing when the result element is absent or nil, so callers
            ' must handle a Nothing return.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so completions started through this overload cannot be told
        ''' apart by UserState.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Loc_Id is a Single, so whole numbers above 16,777,216 are not all exact; 16,777,217, for
        ''' example, is rounded to 16,777,216 before it is sent.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
            End If
            ' sBox is passed by value here, so no caller variable is updated. The server's
            ' replacement box string comes back only inside the completion args' Results, at index
            ' 1.
            Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync runs this callback through the synchronization context captured when the
        ''' call was started, so on a UI thread a handler can update controls directly.
        ''' </summary>
        Private Overloads Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object gets the whole Results array, which here holds both the
                ' return value and the returned sBox.
                RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a save operation, so sBox is ByVal and only the result element of the reply is
        ''' used.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Save_Oth_Billing", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Save_Oth_BillingResult")> String
            ' Like every blocking call here, this call holds the calling thread until the reply or
            ' a timeout arrives, so on a UI thread the async overload keeps the interface
            ' responsive.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' Only index 0 is read, and the caller's sBox is left as it was.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field for this operation is set on first use and then kept for the life of
        ''' this proxy instance.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Save_Oth_BillingOperationCompleted
            End If
            ' The operation name string must match the blocking method's name so that InvokeAsync
            ' finds the same SOAP metadata as Invoke.
            Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Gets the reply for lsd__Save_Oth_Billing and passes it to the typed Completed event.
        ''' </summary>
        Private Overloads Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the reply and any error are dropped without notice.
            If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A typed args class per operation lets each Completed event expose a result of
                ' its own type.
                RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load shape again: sBox goes out with the request and comes back replaced by the server's
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Load_Oth_Billing", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Load_Oth_BillingResult")> String
            ' The reply array is read by position, so results(0) must be the return value and
            ' results(1) the returned sBox, in that order.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' If the reply has no second value, indexing results(1) throws, so this line relies on
            ' the service always returning the box element.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwarding overload; the returned box is available only through the completion event's
        ''' args.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Calls started before a handler is attached still complete, but their results are
        ''' discarded by the check in the callback.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
            End If
            ' The callback passed here is the field filled just above, so it is never Nothing at
            ' this point.
            Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the library's completion args for lsd__Load_Oth_Billing into the typed args
        ''' raised to listeners.
        ''' </summary>
        Private Overloads Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is taken from the library args and passed on unchanged.
                RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and element names include a double underscore before Disp, unlike
        ''' lsd__Load_Oth_Disp, so each must be kept exactly as the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Save_Oth__Disp", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Save_Oth__DispResult")> String
            ' Sends sBox, sCode and Loc_Id in that order and waits for the reply.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id})
            ' Returns the single result string; no reference parameter is updated.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth__DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazily assigned callback pattern as the other operations.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__DispOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__DispOperationCompleted = AddressOf Me.Onlsd__Save_Oth__DispOperationCompleted
            End If
            ' Returns at once; the outcome comes back through lsd__Save_Oth__DispCompleted.
            Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for lsd__Save_Oth__Disp.
        ''' </summary>
        Private Overloads Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
            ' Skips building args when nothing is subscribed.
            If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load counterpart to lsd__Save_Oth__Disp, with a single underscore in its operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Load_Oth_Disp", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Load_Oth_DispResult")> String
            ' Blocks until the server answers or throws on a fault or timeout.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
            ' Writes the server's second reply value back into the caller's sBox.
            sBox = CType(results(1),String)
            ' The first reply value is the declared result.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No user state, so overlapping calls of this overload share Nothing as their token.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The returned box string is delivered only inside the completion args.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_DispOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_DispOperationCompleted = AddressOf Me.Onlsd__Load_Oth_DispOperationCompleted
            End If
            ' The arguments are copied into a new Object array, so changing the caller's variables
            ' after this point does not affect the request.
            Me.InvokeAsync("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_DispOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for lsd__Load_Oth_Disp.
        ''' </summary>
        Private Overloads Sub Onlsd__Load_Oth_DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds both reply values for this load operation.
                RaiseEvent lsd__Load_Oth_DispCompleted(Me, New lsd__Load_Oth_DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ship save operation, again with a double underscore in its SOAP name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Save_Oth__Ship", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Save_Oth__ShipResult")> String
            ' Blocking call with the same three arguments as the other record operations.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
            ' Only the first reply value is used.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the stored callback after the first call.
        ''' </summary>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
            End If
            ' Errors surface later through lsd__Save_Oth__ShipCompleted, not as exceptions here.
            Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per completed lsd__Save_Oth__Ship call.
        ''' </summary>
        Private Overloads Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ship load operation; sBox is replaced by the server's value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Load_Oth_Ship", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Load_Oth_ShipResult")> String
            ' Blocks until the reply is parsed into the results array.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 holds the returned box, index 0 the result.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwarding overload without user state.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Callback field for lsd__Load_Oth_Ship, set on first use.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_ShipOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_ShipOperationCompleted = AddressOf Me.Onlsd__Load_Oth_ShipOperationCompleted
            End If
            ' The call completes through Onlsd__Load_Oth_ShipOperationCompleted.
            Me.InvokeAsync("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_ShipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__Load_Oth_ShipCompleted only when a handler exists.
        ''' </summary>
        Private Overloads Sub Onlsd__Load_Oth_ShipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Oth_ShipCompleted(Me, New lsd__Load_Oth_ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parts load: the same by-reference sBox shape as the other load operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Load_Parts", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Load_PartsResult")> String
            ' The request carries sBox, sCode and Loc_Id in that order.
            Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
            ' The caller's sBox is overwritten with the server's second value.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form takes sBox by value; the updated box is found in the completion args.
        ''' </summary>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Load_PartsOperationCompleted = AddressOf Me.Onlsd__Load_PartsOperationCompleted
            End If
            ' Starts the request without waiting for it.
            Me.InvokeAsync("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_PartsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for lsd__Load_Parts.
        ''' </summary>
        Private Overloads Sub Onlsd__Load_PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_PartsCompleted(Me, New lsd__Load_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parts save: sBox by value, result string only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/lsd__Save_Parts", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As <System.Xml.Serialization.XmlElementAttribute("lsd__Save_PartsResult")> String
            ' Blocks until the reply or a fault arrives.
            Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwarding overload.
        ''' </summary>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily assigned callback, as for the other operations.
        ''' </summary>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion for lsd__Save_Parts in its typed args.
        ''' </summary>
        Private Overloads Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Account listing takes a Boolean in place of a location id; it is sent as xsd:boolean,
        ''' written as true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/acc_Load_Accounts", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Load_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean) As <System.Xml.Serialization.XmlElementAttribute("acc_Load_AccountsResult")> String
            ' The argument array holds sBox, sCode and oNat; a change to any remote parameter must
            ' be made in both this method and its async form.
            Dim results() As Object = Me.Invoke("acc_Load_Accounts", New Object() {sBox, sCode, oNat})
            ' sBox is ByVal, so only the returned string carries data back.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean)
            Me.acc_Load_AccountsAsync(sBox, sCode, oNat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument order as the blocking call, with oNat third.
        ''' </summary>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean, ByVal userState As Object)
            If (Me.acc_Load_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Load_AccountsOperationCompleted = AddressOf Me.Onacc_Load_AccountsOperationCompleted
            End If
            Me.InvokeAsync("acc_Load_Accounts", New Object() {sBox, sCode, oNat}, Me.acc_Load_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for acc_Load_Accounts.
        ''' </summary>
        Private Overloads Sub Onacc_Load_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Load_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Load_AccountsCompleted(Me, New acc_Load_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds accounts using a Boolean flag and a date; sDate is sent as an xsd:dateTime element,
        ''' and its Kind decides whether a time-zone offset is written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/acc_Add_New_Accounts", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Add_New_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date) As <System.Xml.Serialization.XmlElementAttribute("acc_Add_New_AccountsResult")> String
            ' The Boolean and Date arguments are boxed into the Object array in the order the
            ' service expects.
            Dim results() As Object = Me.Invoke("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwarding overload without user state.
        ''' </summary>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date)
            Me.acc_Add_New_AccountsAsync(sBox, sCode, oCom, sDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The date is sent exactly as given; no conversion is done on the client.
        ''' </summary>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal userState As Object)
            If (Me.acc_Add_New_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Add_New_AccountsOperationCompleted = AddressOf Me.Onacc_Add_New_AccountsOperationCompleted
            End If
            ' Starts the add without blocking; the result comes back through
            ' acc_Add_New_AccountsCompleted.
            Me.InvokeAsync("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate}, Me.acc_Add_New_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for acc_Add_New_Accounts.
        ''' </summary>
        Private Overloads Sub Onacc_Add_New_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Add_New_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Add_New_AccountsCompleted(Me, New acc_Add_New_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update takes the same flag and date as the add operation, plus an ID string sent last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.example/svc/acc_Update_Accounts", RequestNamespace:="http://soap.example/svc/", ResponseNamespace:="http://soap.example/svc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Update_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String) As <System.Xml.Serialization.XmlElementAttribute("acc_Update_AccountsResult")> String
            ' Five arguments, in the order sBox, sCode, oCom, sDate, ID, which must match the
            ' remote parameter order.
            Dim results() As Object = Me.Invoke("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID})
            ' Only the first reply value is returned; none of the arguments are written back.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String)
            Me.acc_Update_AccountsAsync(sBox, sCode, oCom, sDate, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same five arguments as the blocking update, followed by userState.
        ''' </summary>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String, ByVal userState As Object)
            If (Me.acc_Update_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Update_AccountsOperationCompleted = AddressOf Me.Onacc_Update_AccountsOperationCompleted
            End If
            Me.InvokeAsync("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID}, Me.acc_Update_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for acc_Update_Accounts; if nothing is subscribed, the reply is
        ''' dropped.
        ''' </summary>
        Private Overloads Sub Onacc_Update_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Update_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion data on unchanged to acc_Update_AccountsCompleted
                ' listeners.
                RaiseEvent acc_Update_AccountsCompleted(Me, New acc_Update_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
    End Class
    
End Namespace
