' Exposes remote SOAP operations as methods on a SoapHttpClientProtocol subclass, each as one
' blocking function, two asynchronous overloads and a private completion callback. The blocking
' function packs its arguments into an object array in parameter order, calls Invoke with the
' operation name and casts slot 0 of the returned array to the declared type. The asynchronous
' overload creates one callback delegate per operation on first use, keeps it in a field and
' passes it to InvokeAsync with the caller's state. When the call ends, the callback copies the
' outcome into that operation's event args type and raises that operation's completed event.
' Option Strict Off would permit implicit narrowing, but each result conversion here is an
' explicit CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI is sent as the SOATorbeRia header, and the namespace wraps the request and
        ''' response elements. Both must match what the service expects, or the service cannot route
        ''' the call to this operation. Every operation below has the same attribute shape and
        ''' differs only in the operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/ot__Load", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the attributed method's name exactly. The array becomes child elements of the
            ' wrapped request element in array order. The call blocks until the reply arrives, and
            ' a server fault is thrown as a SoapException rather than returned.
            Dim results() As Object = Me.Invoke("ot__Load", New Object() {sCode, sCodeID, sKey})
            ' With the wrapped literal style, slot 0 holds the return value and later slots would
            ' hold ByRef parameters; this operation has none, so only slot 0 exists.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. CancelAsync picks out a pending call by its state
        ''' object, so a call started through this overload can't be cancelled on its own.
        ''' </summary>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            Me.ot__LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, before any reply. The result reaches the caller only through
        ''' ot__LoadCompleted, so handlers should be attached before the call starts. userState
        ''' comes back unchanged in the event args and lets a caller tell apart several pending
        ''' calls of this operation.
        ''' </summary>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call. Every later call reuses
            ' the same field, so all pending calls of this operation share one callback.
            If (Me.ot__LoadOperationCompleted Is Nothing) Then
                Me.ot__LoadOperationCompleted = AddressOf Me.Onot__LoadOperationCompleted
            End If
            ' InvokeAsync tracks a non-null userState as the key for CancelAsync and rejects a
            ' value that a still-pending call already uses. Completion is posted through the
            ' synchronization context that is current when the call starts, so in a UI app the
            ' event fires on the starting thread.
            Me.InvokeAsync("ot__Load", New Object() {sCode, sCodeID, sKey}, Me.ot__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class passes an InvokeCompletedEventArgs as arg, which is why the cast below
        ''' makes no type check first.
        ''' </summary>
        Private Sub Onot__LoadOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing field. With no subscriber, the outcome, including any
            ' error, is dropped: nothing is raised and nothing is thrown.
            If (Not (Me.ot__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with Results. A handler should check both before
                ' reading the result, since a failed or cancelled call has no usable reply.
                RaiseEvent ot__LoadCompleted(Me, New ot__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as ot__Load, except that the reply element is read as an
        ''' integer and the first argument is Local_Code rather than sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital__Fetch", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' The array order Local_Code, JID, sWho must match the parameter order, because the
            ' serializer writes the elements in array order.
            Dim results() As Object = Me.Invoke("Digital__Fetch", New Object() {Local_Code, JID, sWho})
            ' CType unboxes the Integer from slot 0. A Nothing there would become 0 rather than
            ' throw, so a 0 alone doesn't show whether the reply carried a value.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with a Nothing state, so calls started here can't
        ''' be cancelled one at a time.
        ''' </summary>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            Me.Digital__FetchAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Digital__FetchOperationCompleted Is Nothing) Then
                Me.Digital__FetchOperationCompleted = AddressOf Me.OnDigital__FetchOperationCompleted
            End If
            ' The array built here must keep the same order as in the blocking Digital__Fetch, or
            ' the service would read the arguments in the wrong slots.
            Me.InvokeAsync("Digital__Fetch", New Object() {Local_Code, JID, sWho}, Me.Digital__FetchOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__FetchOperationCompleted(ByVal arg As Object)
            ' Same rule as the other callbacks: with no subscriber to Digital__FetchCompleted, the
            ' integer result and any error are lost.
            If (Not (Me.Digital__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__FetchCompleted(Me, New Digital__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same three arguments and returns the same Integer as Digital__Fetch. On the
        ''' wire the two differ only in operation name and action, so both strings here must name
        ''' this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital__Fetch_Headsup", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch_Headsup(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' Invoke uses the string to find the attributed method. A string naming Digital__Fetch
            ' instead would send that operation's request.
            Dim results() As Object = Me.Invoke("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The three-argument form always passes Nothing as state.
        ''' </summary>
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            Me.Digital__Fetch_HeadsupAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Digital__Fetch_HeadsupOperationCompleted Is Nothing) Then
                Me.Digital__Fetch_HeadsupOperationCompleted = AddressOf Me.OnDigital__Fetch_HeadsupOperationCompleted
            End If
            ' Each pending call gets its own argument array, so changing the caller's variables
            ' after this line doesn't change what is sent.
            Me.InvokeAsync("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho}, Me.Digital__Fetch_HeadsupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__Fetch_HeadsupOperationCompleted(ByVal arg As Object)
            ' The event args type is specific to this operation, so handlers of
            ' Digital__FetchCompleted never see this operation's results.
            If (Not (Me.Digital__Fetch_HeadsupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Fetch_HeadsupCompleted(Me, New Digital__Fetch_HeadsupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string arguments, Local_Code and Call_ID, both sent as elements of the wrapped
        ''' request, with a string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital__Nab_Data", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Nab_Data(ByVal Local_Code As String, ByVal Call_ID As String) As String
            ' Invoke expects exactly two elements for this operation. Adding an argument means
            ' changing both this array and the one in the asynchronous overload.
            Dim results() As Object = Me.Invoke("Digital__Nab_Data", New Object() {Local_Code, Call_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the state object.
        ''' </summary>
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String)
            Me.Digital__Nab_DataAsync(Local_Code, Call_ID, Nothing)
        End Sub
        
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String, ByVal userState As Object)
            If (Me.Digital__Nab_DataOperationCompleted Is Nothing) Then
                Me.Digital__Nab_DataOperationCompleted = AddressOf Me.OnDigital__Nab_DataOperationCompleted
            End If
            ' Shares the argument order Local_Code, Call_ID with the blocking form above.
            Me.InvokeAsync("Digital__Nab_Data", New Object() {Local_Code, Call_ID}, Me.Digital__Nab_DataOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__Nab_DataOperationCompleted(ByVal arg As Object)
            ' An empty invocation list leaves the field Nothing, so removing the last handler
            ' turns raising off again.
            If (Not (Me.Digital__Nab_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Nab_DataCompleted(Me, New Digital__Nab_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single Local_Code argument and a string reply. The one-element array below still needs
        ''' the same wrapping as calls with several arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital__Accepted", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Accepted(ByVal Local_Code As String) As String
            ' A Nothing reply stays Nothing after CType to String, so callers should allow for it
            ' before calling string methods.
            Dim results() As Object = Me.Invoke("Digital__Accepted", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String)
            Me.Digital__AcceptedAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__AcceptedOperationCompleted Is Nothing) Then
                Me.Digital__AcceptedOperationCompleted = AddressOf Me.OnDigital__AcceptedOperationCompleted
            End If
            ' The one-element array mirrors the blocking call.
            Me.InvokeAsync("Digital__Accepted", New Object() {Local_Code}, Me.Digital__AcceptedOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__AcceptedOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__AcceptedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__AcceptedCompleted(Me, New Digital__AcceptedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-argument shape as Digital__Accepted. Only the operation name and action tell
        ''' them apart on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital__Headers", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Headers(ByVal Local_Code As String) As String
            Dim results() As Object = Me.Invoke("Digital__Headers", New Object() {Local_Code})
            ' The string is returned as the serializer produced it, with no trimming or parsing
            ' here.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String)
            Me.Digital__HeadersAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__HeadersOperationCompleted Is Nothing) Then
                Me.Digital__HeadersOperationCompleted = AddressOf Me.OnDigital__HeadersOperationCompleted
            End If
            ' The completion delegate for this operation is stored in its own field, separate from
            ' every other operation's.
            Me.InvokeAsync("Digital__Headers", New Object() {Local_Code}, Me.Digital__HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__HeadersCompleted(Me, New Digital__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Local_Code alone and gets a string back. The three underscores in the name are
        ''' part of the operation name, and Invoke and the action must match it exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital___Headsup_Headers", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Headsup_Headers(ByVal Local_Code As String) As String
            ' The name string must keep all three underscores, or Invoke can't find the attributed
            ' method.
            Dim results() As Object = Me.Invoke("Digital___Headsup_Headers", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String)
            Me.Digital___Headsup_HeadersAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital___Headsup_HeadersOperationCompleted Is Nothing) Then
                Me.Digital___Headsup_HeadersOperationCompleted = AddressOf Me.OnDigital___Headsup_HeadersOperationCompleted
            End If
            ' Uses the same name string as the blocking call, underscores included.
            Me.InvokeAsync("Digital___Headsup_Headers", New Object() {Local_Code}, Me.Digital___Headsup_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital___Headsup_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Headsup_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Headsup_HeadersCompleted(Me, New Digital___Headsup_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loc is a Single and is serialized as an xsd float. Whole numbers above 16777216 can't
        ''' all be stored exactly: 123456789 becomes 123456792 before it is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital_Fax__Posts__Insert", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Insert(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single) As Boolean
            ' The array order Local_Code, User, PO, Loc decides the order of the request elements.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc})
            ' A reply of False and a Nothing slot both end up as False after CType, so False alone
            ' doesn't tell them apart.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single)
            Me.Digital_Fax__Posts__InsertAsync(Local_Code, User, PO, Loc, Nothing)
        End Sub
        
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__InsertOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__InsertOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__InsertOperationCompleted
            End If
            ' The Single travels boxed in the object array, so the precision limit above applies
            ' to this path as well.
            Me.InvokeAsync("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc}, Me.Digital_Fax__Posts__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__InsertCompleted(Me, New Digital_Fax__Posts__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return attribute declares the reply as base64Binary. The serializer decodes the
        ''' base64 text of the reply element into the byte array returned here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital_Fax__Posts__Load", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Load(ByVal Local_Code As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Only Local_Code is sent. The whole decoded content comes back in one reply, with no
            ' paging in this method.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Load", New Object() {Local_Code})
            ' CType on Nothing gives Nothing, not an empty array, so callers must check before
            ' reading Length.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String)
            Me.Digital_Fax__Posts__LoadAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__LoadOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__LoadOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__LoadOperationCompleted
            End If
            ' In the asynchronous path, the decoded bytes reach the handler through the event args
            ' rather than a return value.
            Me.InvokeAsync("Digital_Fax__Posts__Load", New Object() {Local_Code}, Me.Digital_Fax__Posts__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__LoadCompleted(Me, New Digital_Fax__Posts__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Local_Code and PO and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital_Fax__Posts__Delete", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Delete(ByVal Local_Code As String, ByVal PO As String) As Boolean
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO})
            ' The Boolean is unboxed straight from slot 0, with the same Nothing-to-False
            ' conversion as the insert call.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String)
            Me.Digital_Fax__Posts__DeleteAsync(Local_Code, PO, Nothing)
        End Sub
        
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__DeleteOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__DeleteOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__DeleteOperationCompleted
            End If
            ' The argument order must stay Local_Code, PO to match the blocking call.
            Me.InvokeAsync("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO}, Me.Digital_Fax__Posts__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__DeleteCompleted(Me, New Digital_Fax__Posts__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes Local_Code and JobID and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital___Get_PO", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO(ByVal Local_Code As String, ByVal JobID As String) As String
            ' The operation name, with its three leading underscores, must match the method name.
            Dim results() As Object = Me.Invoke("Digital___Get_PO", New Object() {Local_Code, JobID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String)
            Me.Digital___Get_POAsync(Local_Code, JobID, Nothing)
        End Sub
        
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String, ByVal userState As Object)
            If (Me.Digital___Get_POOperationCompleted Is Nothing) Then
                Me.Digital___Get_POOperationCompleted = AddressOf Me.OnDigital___Get_POOperationCompleted
            End If
            Me.InvokeAsync("Digital___Get_PO", New Object() {Local_Code, JobID}, Me.Digital___Get_POOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital___Get_POOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Get_POCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Get_POCompleted(Me, New Digital___Get_POCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as Digital___Get_PO plus a third argument, sClub. It is a separate operation on the
        ''' wire, not an overload, so each needs its own name, action and callback field.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/Digital___Get_PO__v2", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO__v2(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String) As String
            ' sClub is the third element; omitting it would send the two-argument request that
            ' Digital___Get_PO sends.
            Dim results() As Object = Me.Invoke("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String)
            Me.Digital___Get_PO__v2Async(Local_Code, JobID, sClub, Nothing)
        End Sub
        
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String, ByVal userState As Object)
            If (Me.Digital___Get_PO__v2OperationCompleted Is Nothing) Then
                Me.Digital___Get_PO__v2OperationCompleted = AddressOf Me.OnDigital___Get_PO__v2OperationCompleted
            End If
            ' The v2 completion field is separate from the one for Digital___Get_PO, so the two
            ' operations' events never mix.
            Me.InvokeAsync("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub}, Me.Digital___Get_PO__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital___Get_PO__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Get_PO__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Get_PO__v2Completed(Me, New Digital___Get_PO__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The argument order is sBox, sCode, Loc_Id, unlike the operations that start with
        ''' Local_Code; Loc_Id is a Single, sent as an xsd float.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/lsd__Save_Company_Info", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Company_Info(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The array must follow the sBox, sCode, Loc_Id order, or the service would read the
            ' code as the box text.
            Dim results() As Object = Me.Invoke("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Save_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Save_Company_InfoOperationCompleted
            End If
            ' sBox is passed by value, so only the reply string comes back.
            Me.InvokeAsync("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Company_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Company_InfoCompleted(Me, New lsd__Save_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sBox is ByRef: its current value goes out in the request, and the value from the reply
        ''' replaces the caller's variable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/lsd__Load_Company_Info", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Info(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The request carries sBox, and the reply carries both a return value and a new sBox.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' Slot 1 holds the sBox value the service sent back, and this assignment overwrites
            ' the caller's variable. A caller that passes in a variable holding a string then sees
            ' the reply's string in it.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' In this overload sBox is ByVal, so the returned value can't be written back to the
        ''' caller's variable.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The returned sBox is not assigned anywhere here. It stays in invokeArgs.Results at index
        ''' 1 and goes to the event args with the rest of the array.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Load_Company_InfoOperationCompleted
            End If
            ' The request array is built the same way as in the blocking call, so the service sees
            ' the same input either way.
            Me.InvokeAsync("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full Results array is forwarded, so both slot 0 and the returned sBox in
                ' slot 1 reach the event args.
                RaiseEvent lsd__Load_Company_InfoCompleted(Me, New lsd__Load_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same argument shape and string reply as lsd__Save_Company_Info, but a different
        ''' operation name and action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/lsd__Save_Comp_Oth", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Comp_Oth(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The sBox, sCode, Loc_Id order matches the other lsd operations.
            Dim results() As Object = Me.Invoke("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Comp_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Comp_OthOperationCompleted Is Nothing) Then
                Me.lsd__Save_Comp_OthOperationCompleted = AddressOf Me.Onlsd__Save_Comp_OthOperationCompleted
            End If
            ' This operation's completion field is set on first use, just as for the other
            ' operations.
            Me.InvokeAsync("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Comp_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Comp_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Comp_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Comp_OthCompleted(Me, New lsd__Save_Comp_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same sBox, sCode and Single Loc_Id arguments as the other lsd save calls, with a string
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.dispatchhub.example/pserv/lsd__Save_MSA_Zip", RequestNamespace:="http://wser.dispatchhub.example/pserv/", ResponseNamespace:="http://wser.dispatchhub.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_MSA_Zip(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke matches the method by this name string, and the array keeps the sBox, sCode,
            ' Loc_Id order.
            Dim results() As Object = Me.Invoke("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id})
            ' Returns slot 0 as a string; a Nothing there stays Nothing.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
