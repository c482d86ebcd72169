' Client-side SOAP proxy methods for one web service, layered on the framework's
' SoapHttpClientProtocol base class, with three members per operation. A blocking function packs
' its arguments into an object array, calls Invoke and unpacks the reply. A pair of Async
' overloads starts the same call without waiting, then reports through a completion callback that
' raises a typed event. Each operation lazily creates and keeps one callback delegate, shared by
' all of its pending async calls. The code relies on Option Strict Off and on CType to narrow the
' Object results that the base class returns.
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
        ''' The first string is sent as the SOAPAction header. Literal and Wrapped bindings make the
        ''' request a single element named after the method, in RequestNamespace. Each argument
        ''' becomes a child element named after its VB parameter, so renaming a parameter here
        ''' changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__BRAVEBEX_Dispatcher_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Dispatcher_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Invoke finds this method by the name string through reflection and pairs the array
            ' entries with its parameters by position. The string and the argument order must
            ' therefore match the signature exactly. Er is sent as well, because a ByRef parameter
            ' travels in both the request and the response.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate})
            ' The reply array holds the return value at index 0, followed by each ByRef parameter
            ' in declaration order. Er is the only ByRef parameter, so its value from the server
            ' is at index 1.
            Er = CType(results(1),String)
            ' A SOAP fault makes Invoke throw before this line is reached. On a normal reply,
            ' CType narrows the deserialized Object to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so completion handlers cannot
        ''' tell two such calls apart by their state.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Dispatcher_LoadAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er is ByVal here, because an asynchronous call cannot write back to the caller's
        ''' variable. Its outgoing value is sent, and the server's returned value only reaches the
        ''' caller inside the results carried by the completion event.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The delegate field is filled on first use and then reused, so every later async call
            ' for this operation posts to the same callback.
            If (Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply, a fault or a cancellation arrives, the
            ' base class calls the stored callback with an InvokeCompletedEventArgs holding the
            ' reply array, any error, the cancellation flag and the userState given here.
            Me.InvokeAsync("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the dispatcher report call. It turns the untyped callback
        ''' argument into the operation's typed completed event.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted(ByVal arg As Object)
            ' This tests the event's backing delegate directly. With no subscriber, the wrapper
            ' object is never built, and the reply, including any error, is dropped without
            ' notice.
            If (Not (Me.Report__BRAVEBEX_Dispatcher_LoadCompletedEvent) Is Nothing) Then
                ' The cast is valid because InvokeAsync always hands this callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Exceptions from the async call are not thrown. They travel in the Error
                ' property, so handlers must check Error and Cancelled before reading results.
                RaiseEvent Report__BRAVEBEX_Dispatcher_LoadCompleted(Me, New Report__BRAVEBEX_Dispatcher_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped-literal binding as above, under its own SOAPAction. The two string
        ''' arguments become the sCode and sCodeID elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/ot__Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Both parameters are ByVal, so the reply array carries only the return value at index
            ' 0.
            Dim results() As Object = Me.Invoke("ot__Headers", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState to the full overload below.
        ''' </summary>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.ot__HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes the caller's userState through unchanged; the completion event hands it back to
        ''' the handler.
        ''' </summary>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Creates this operation's callback delegate once and keeps it for later calls.
            If (Me.ot__HeadersOperationCompleted Is Nothing) Then
                Me.ot__HeadersOperationCompleted = AddressOf Me.Onot__HeadersOperationCompleted
            End If
            Me.InvokeAsync("ot__Headers", New Object() {sCode, sCodeID}, Me.ot__HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Onot__HeadersOperationCompleted(ByVal arg As Object)
            ' With no ot__HeadersCompleted subscriber, the finished call has no effect.
            If (Not (Me.ot__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ot__HeadersCompleted(Me, New ot__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request carries three string elements: sCode, sCodeID and sKey, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/ot__Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' The array order must stay sCode, sCodeID, sKey to match the parameter order of this
            ' function.
            Dim results() As Object = Me.Invoke("ot__Load", New Object() {sCode, sCodeID, sKey})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            Me.ot__LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback and pass-through userState as the other async starters, for the
        ''' ot__Load operation.
        ''' </summary>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.ot__LoadOperationCompleted Is Nothing) Then
                Me.ot__LoadOperationCompleted = AddressOf Me.Onot__LoadOperationCompleted
            End If
            Me.InvokeAsync("ot__Load", New Object() {sCode, sCodeID, sKey}, Me.ot__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onot__LoadOperationCompleted(ByVal arg As Object)
            ' The result is raised only when at least one handler is attached to
            ' ot__LoadCompleted.
            If (Not (Me.ot__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ot__LoadCompleted(Me, New ot__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns an integer, which the serializer reads from the response element
        ''' as an xs:int value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Fetch", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            Dim results() As Object = Me.Invoke("Digital__Fetch", New Object() {Local_Code, JID, sWho})
            ' The deserialized value arrives boxed in the Object array, and CType unboxes it to
            ' Integer.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            Me.Digital__FetchAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Digital__Fetch without blocking; the integer result arrives later through
        ''' Digital__FetchCompleted.
        ''' </summary>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Digital__FetchOperationCompleted Is Nothing) Then
                Me.Digital__FetchOperationCompleted = AddressOf Me.OnDigital__FetchOperationCompleted
            End If
            Me.InvokeAsync("Digital__Fetch", New Object() {Local_Code, JID, sWho}, Me.Digital__FetchOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__FetchOperationCompleted(ByVal arg As Object)
            ' The typed event is raised only when a subscriber exists, so an unobserved failure
            ' here is silent.
            If (Not (Me.Digital__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__FetchCompleted(Me, New Digital__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same three arguments as Digital__Fetch but is sent with its own SOAPAction and
        ''' wrapper element, so the server treats it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Fetch_Headsup", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch_Headsup(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            Dim results() As Object = Me.Invoke("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho})
            ' Like Digital__Fetch, the integer return value is read from index 0 of the reply
            ' array.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            Me.Digital__Fetch_HeadsupAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field for this operation is separate from Digital__Fetch's, so completions
        ''' of the two calls never share a handler.
        ''' </summary>
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Digital__Fetch_HeadsupOperationCompleted Is Nothing) Then
                Me.Digital__Fetch_HeadsupOperationCompleted = AddressOf Me.OnDigital__Fetch_HeadsupOperationCompleted
            End If
            Me.InvokeAsync("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho}, Me.Digital__Fetch_HeadsupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__Fetch_HeadsupOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Fetch_HeadsupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Fetch_HeadsupCompleted(Me, New Digital__Fetch_HeadsupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Local_Code and Call_ID as the two child elements of the request wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Nab_Data", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Nab_Data(ByVal Local_Code As String, ByVal Call_ID As String) As String
            ' Invoke blocks the calling thread until the server answers or the request fails.
            Dim results() As Object = Me.Invoke("Digital__Nab_Data", New Object() {Local_Code, Call_ID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String)
            Me.Digital__Nab_DataAsync(Local_Code, Call_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of Digital__Nab_Data; the reply string is delivered through
        ''' Digital__Nab_DataCompleted.
        ''' </summary>
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String, ByVal userState As Object)
            If (Me.Digital__Nab_DataOperationCompleted Is Nothing) Then
                Me.Digital__Nab_DataOperationCompleted = AddressOf Me.OnDigital__Nab_DataOperationCompleted
            End If
            Me.InvokeAsync("Digital__Nab_Data", New Object() {Local_Code, Call_ID}, Me.Digital__Nab_DataOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__Nab_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Nab_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Nab_DataCompleted(Me, New Digital__Nab_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request has only one element, Local_Code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Accepted", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Accepted(ByVal Local_Code As String) As String
            ' The one-element array must still be an array, because Invoke always expects the
            ' parameters as an Object array.
            Dim results() As Object = Me.Invoke("Digital__Accepted", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String)
            Me.Digital__AcceptedAsync(Local_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' With a single real argument, only Local_Code and the caller's userState reach
        ''' InvokeAsync.
        ''' </summary>
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__AcceptedOperationCompleted Is Nothing) Then
                Me.Digital__AcceptedOperationCompleted = AddressOf Me.OnDigital__AcceptedOperationCompleted
            End If
            Me.InvokeAsync("Digital__Accepted", New Object() {Local_Code}, Me.Digital__AcceptedOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__AcceptedOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__AcceptedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__AcceptedCompleted(Me, New Digital__AcceptedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-argument shape as Digital__Accepted, under a different SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital__Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Headers(ByVal Local_Code As String) As String
            ' The string result is read from index 0, just as for the other single-argument calls.
            Dim results() As Object = Me.Invoke("Digital__Headers", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String)
            Me.Digital__HeadersAsync(Local_Code, Nothing)
        End Sub
        
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__HeadersOperationCompleted Is Nothing) Then
                Me.Digital__HeadersOperationCompleted = AddressOf Me.OnDigital__HeadersOperationCompleted
            End If
            Me.InvokeAsync("Digital__Headers", New Object() {Local_Code}, Me.Digital__HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital__HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__HeadersCompleted(Me, New Digital__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The method name contains three underscores, and the SOAPAction, the Invoke string and
        ''' the callback name must all repeat it exactly. A mismatch makes Invoke fail to find the
        ''' method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital___Headsup_Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Headsup_Headers(ByVal Local_Code As String) As String
            ' Invoke locates the method by this literal string, so the string must match the
            ' declared function name exactly.
            Dim results() As Object = Me.Invoke("Digital___Headsup_Headers", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String)
            Me.Digital___Headsup_HeadersAsync(Local_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Second overload; the shorter one above supplies Nothing as userState.
        ''' </summary>
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital___Headsup_HeadersOperationCompleted Is Nothing) Then
                Me.Digital___Headsup_HeadersOperationCompleted = AddressOf Me.OnDigital___Headsup_HeadersOperationCompleted
            End If
            Me.InvokeAsync("Digital___Headsup_Headers", New Object() {Local_Code}, Me.Digital___Headsup_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital___Headsup_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Headsup_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Headsup_HeadersCompleted(Me, New Digital___Headsup_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loc is a Single and is serialized as an xs:float element. The server's reply is a
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital_Fax__Posts__Insert", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Insert(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single) As Boolean
            ' The Single keeps its single-precision value in the request, and the array order
            ' Local_Code, User, PO, Loc must match the signature.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc})
            ' CType unboxes the server's Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single)
            Me.Digital_Fax__Posts__InsertAsync(Local_Code, User, PO, Loc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the insert without blocking; its success flag arrives in
        ''' Digital_Fax__Posts__InsertCompleted.
        ''' </summary>
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__InsertOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__InsertOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__InsertOperationCompleted
            End If
            Me.InvokeAsync("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc}, Me.Digital_Fax__Posts__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__InsertCompleted(Me, New Digital_Fax__Posts__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return-value attribute marks the response element as base64Binary. The serializer
        ''' decodes that text into the byte array that this function returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital_Fax__Posts__Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Load(ByVal Local_Code As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Load", New Object() {Local_Code})
            ' The decoded bytes come back as a Byte array in slot 0, and CType only narrows the
            ' Object reference to Byte().
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String)
            Me.Digital_Fax__Posts__LoadAsync(Local_Code, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of the byte download; the decoded array travels inside the completion
        ''' event's results.
        ''' </summary>
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__LoadOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__LoadOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__LoadOperationCompleted
            End If
            Me.InvokeAsync("Digital_Fax__Posts__Load", New Object() {Local_Code}, Me.Digital_Fax__Posts__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__LoadCompleted(Me, New Digital_Fax__Posts__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Local_Code and PO, and reads back a Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital_Fax__Posts__Delete", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Delete(ByVal Local_Code As String, ByVal PO As String) As Boolean
            ' Both values are ByVal, so the reply array holds only the Boolean at index 0.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String)
            Me.Digital_Fax__Posts__DeleteAsync(Local_Code, PO, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the delete operation's callback, then starts the call with the caller's
        ''' userState.
        ''' </summary>
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__DeleteOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__DeleteOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__DeleteOperationCompleted
            End If
            Me.InvokeAsync("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO}, Me.Digital_Fax__Posts__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDigital_Fax__Posts__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__DeleteCompleted(Me, New Digital_Fax__Posts__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes Local_Code and JobID and returns a string. The __v2 operation below adds sClub.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital___Get_PO", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO(ByVal Local_Code As String, ByVal JobID As String) As String
            ' As with the other calls, a SOAP fault surfaces here as an exception thrown by
            ' Invoke.
            Dim results() As Object = Me.Invoke("Digital___Get_PO", New Object() {Local_Code, JobID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String)
            Me.Digital___Get_POAsync(Local_Code, JobID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same callback caching as the other operations; Digital___Get_POCompleted reports the
        ''' result.
        ''' </summary>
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
        ''' The extra sClub element and the distinct SOAPAction make this a separate server
        ''' operation from Digital___Get_PO, not an overload of it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Digital___Get_PO__v2", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO__v2(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String) As String
            ' The array order Local_Code, JobID, sClub matches the three-parameter signature that
            ' Invoke resolves by name.
            Dim results() As Object = Me.Invoke("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String)
            Me.Digital___Get_PO__v2Async(Local_Code, JobID, sClub, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is created on the first asynchronous call and reused after that.
        ''' </summary>
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String, ByVal userState As Object)
            If (Me.Digital___Get_PO__v2OperationCompleted Is Nothing) Then
                Me.Digital___Get_PO__v2OperationCompleted = AddressOf Me.OnDigital___Get_PO__v2OperationCompleted
            End If
            ' Returns immediately; the stored callback is invoked when the __v2 reply, a fault or
            ' a cancellation arrives.
            Me.InvokeAsync("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub}, Me.Digital___Get_PO__v2OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
