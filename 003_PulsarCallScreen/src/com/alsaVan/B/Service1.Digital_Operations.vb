' Wraps a remote SOAP web service as client calls: each remote operation gets a blocking function,
' two Async overloads and a private completion handler that raises a typed event. The blocking
' functions pass their arguments in declared order to the base class's Invoke under the
' operation's name. They then cast the first element of the returned array to the declared return
' type. The Async overloads share one completion delegate per operation, held in a class field and
' built on first use, and hand it to InvokeAsync with the caller's userState. When a call
' finishes, the handler copies results, error, cancellation flag and userState into that
' operation's event-args type, but only when a handler is attached to the event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Report__BRAVEBEX_Dispatcher_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Dispatcher_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Invoke finds the SOAP description of the method whose .NET name equals this string,
            ' so the string must match the function's name exactly. The array order must follow
            ' the parameter list, because values are written by position as child elements of the
            ' wrapped request element. Er is a ByRef parameter, so whatever value the caller
            ' passes in is sent too.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate})
            ' Invoke returns the return value first and then each ByRef parameter in declared
            ' order, so index 1 holds the server's Er. Example: a reply carrying "done" as the
            ' result and "none" as Er gives {"done","none"}. Er then becomes "none" and the
            ' function returns "done".
            Er = CType(results(1),String)
            ' CType leaves a Nothing result as Nothing rather than turning it into an empty
            ' string, so callers should test for Nothing before using the text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' With a Nothing userState, the completed event's UserState cannot tell this call
            ' apart from other pending calls of the same operation.
            Me.Report__BRAVEBEX_Dispatcher_LoadAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The completion delegate is built only when the field is still Nothing. Later async
            ' calls of this operation on the same client instance reuse it, so every pending call
            ' of the operation goes through one delegate.
            If (Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted
            End If
            ' Er is ByVal in this overload, so the caller's variable is never updated. The
            ' server's Er arrives in the Results array handed to the completed event, at index 1
            ' after the return value. The call returns at once, and the base class invokes the
            ' delegate when the reply or an error arrives.
            Me.InvokeAsync("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion data typed as Object. The cast below depends on InvokeAsync
        ''' passing an InvokeCompletedEventArgs, which is what the base class supplies to this kind
        ''' of callback.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted(ByVal arg As Object)
            ' Report__BRAVEBEX_Dispatcher_LoadCompletedEvent is the delegate field that Visual
            ' Basic creates behind the event. When no handler is attached, the whole outcome,
            ' including any Error, is dropped without notice.
            If (Not (Me.Report__BRAVEBEX_Dispatcher_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass unchanged into the
                ' operation-specific event args. A handler should check Error and Cancelled before
                ' reading the result.
                RaiseEvent Report__BRAVEBEX_Dispatcher_LoadCompleted(Me, New Report__BRAVEBEX_Dispatcher_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/ot__Headers", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Only two strings go out, in this order. There are no ByRef parameters, so the
            ' returned array carries just the return value at index 0.
            Dim results() As Object = Me.Invoke("ot__Headers", New Object() {sCode, sCodeID})
            ' A Nothing reply passes through as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with a Nothing userState, so handlers of ot__HeadersCompleted get Nothing
            ' in UserState for calls made this way.
            Me.ot__HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ot__HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The delegate field belongs to this client instance, so each client object builds its
            ' own on its first ot__HeadersAsync call.
            If (Me.ot__HeadersOperationCompleted Is Nothing) Then
                Me.ot__HeadersOperationCompleted = AddressOf Me.Onot__HeadersOperationCompleted
            End If
            ' The name string here and in ot__Headers must stay identical to the method name,
            ' because both calls find the same method description by it.
            Me.InvokeAsync("ot__Headers", New Object() {sCode, sCodeID}, Me.ot__HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for ot__Headers. It follows the same cast-and-raise steps as the
        ''' dispatcher handler above.
        ''' </summary>
        Private Sub Onot__HeadersOperationCompleted(ByVal arg As Object)
            ' Calls made while no handler is attached to ot__HeadersCompleted finish without any
            ' notice, errors included.
            If (Not (Me.ot__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ot__HeadersCompleted(Me, New ot__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/ot__Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ot__Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As String
            ' sKey goes last in the request, matching its place in the signature. Reordering
            ' either the array or the parameters alone would send values under the wrong element
            ' names.
            Dim results() As Object = Me.Invoke("ot__Load", New Object() {sCode, sCodeID, sKey})
            ' The reply string is returned as received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' Forwards with a Nothing userState to the full overload below.
            Me.ot__LoadAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ot__LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' Built on the first ot__LoadAsync call and reused afterwards.
            If (Me.ot__LoadOperationCompleted Is Nothing) Then
                Me.ot__LoadOperationCompleted = AddressOf Me.Onot__LoadOperationCompleted
            End If
            ' The three arguments are captured in a new array now, so changing the caller's
            ' variables after this returns does not affect the request.
            Me.InvokeAsync("ot__Load", New Object() {sCode, sCodeID, sKey}, Me.ot__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ot__LoadCompleted with the outcome of the request.
        ''' </summary>
        Private Sub Onot__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.ot__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ot__LoadCompleted(Me, New ot__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital__Fetch", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' The request has the same three elements as Digital__Fetch_Headsup below. Only the
            ' operation name differs, so the name string decides which server operation runs.
            Dim results() As Object = Me.Invoke("Digital__Fetch", New Object() {Local_Code, JID, sWho})
            ' The deserialized value is a boxed Integer that CType unboxes. CType would turn a
            ' Nothing result into 0, so a 0 result alone does not prove the server sent 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            ' Forwards with a Nothing userState.
            Me.Digital__FetchAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__FetchAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            ' One delegate per operation: Digital__Fetch and Digital__Fetch_Headsup each keep
            ' their own field, so their completions never share a handler.
            If (Me.Digital__FetchOperationCompleted Is Nothing) Then
                Me.Digital__FetchOperationCompleted = AddressOf Me.OnDigital__FetchOperationCompleted
            End If
            ' Local_Code, JID and sWho are sent in that order.
            Me.InvokeAsync("Digital__Fetch", New Object() {Local_Code, JID, sWho}, Me.Digital__FetchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns a finished Digital__Fetch call into the Digital__FetchCompleted event.
        ''' </summary>
        Private Sub OnDigital__FetchOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__FetchCompleted(Me, New Digital__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital__Fetch_Headsup", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Fetch_Headsup(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String) As Integer
            ' The request shape is identical to Digital__Fetch. Only the operation name and SOAP
            ' action differ.
            Dim results() As Object = Me.Invoke("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho})
            ' Same unboxing as Digital__Fetch: a Nothing result would become 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String)
            ' Forwards with a Nothing userState.
            Me.Digital__Fetch_HeadsupAsync(Local_Code, JID, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__Fetch_HeadsupAsync(ByVal Local_Code As String, ByVal JID As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Digital__Fetch_HeadsupOperationCompleted Is Nothing) Then
                Me.Digital__Fetch_HeadsupOperationCompleted = AddressOf Me.OnDigital__Fetch_HeadsupOperationCompleted
            End If
            ' The completion delegate was prepared just above, so the base class always receives a
            ' non-Nothing callback here.
            Me.InvokeAsync("Digital__Fetch_Headsup", New Object() {Local_Code, JID, sWho}, Me.Digital__Fetch_HeadsupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Digital__Fetch_Headsup. An attached handler is required for the
        ''' result to be seen at all.
        ''' </summary>
        Private Sub OnDigital__Fetch_HeadsupOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Fetch_HeadsupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Fetch_HeadsupCompleted(Me, New Digital__Fetch_HeadsupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital__Nab_Data", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Nab_Data(ByVal Local_Code As String, ByVal Call_ID As String) As String
            ' Call_ID is the second request element. This is the only operation here that takes a
            ' parameter by that name.
            Dim results() As Object = Me.Invoke("Digital__Nab_Data", New Object() {Local_Code, Call_ID})
            ' A Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String)
            ' Forwards with a Nothing userState.
            Me.Digital__Nab_DataAsync(Local_Code, Call_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__Nab_DataAsync(ByVal Local_Code As String, ByVal Call_ID As String, ByVal userState As Object)
            If (Me.Digital__Nab_DataOperationCompleted Is Nothing) Then
                Me.Digital__Nab_DataOperationCompleted = AddressOf Me.OnDigital__Nab_DataOperationCompleted
            End If
            ' Same lazy-delegate-then-invoke order as the other operations. InvokeAsync must not
            ' run before the field is set, or the base class would get a Nothing callback.
            Me.InvokeAsync("Digital__Nab_Data", New Object() {Local_Code, Call_ID}, Me.Digital__Nab_DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Digital__Nab_DataCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnDigital__Nab_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__Nab_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__Nab_DataCompleted(Me, New Digital__Nab_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital__Accepted", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Accepted(ByVal Local_Code As String) As String
            ' A single-argument request: the array holds only Local_Code.
            Dim results() As Object = Me.Invoke("Digital__Accepted", New Object() {Local_Code})
            ' The string result is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String)
            ' Forwards with a Nothing userState.
            Me.Digital__AcceptedAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__AcceptedAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__AcceptedOperationCompleted Is Nothing) Then
                Me.Digital__AcceptedOperationCompleted = AddressOf Me.OnDigital__AcceptedOperationCompleted
            End If
            ' A fresh one-element array is built for each async call, so concurrent calls do not
            ' share argument storage.
            Me.InvokeAsync("Digital__Accepted", New Object() {Local_Code}, Me.Digital__AcceptedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Digital__Accepted.
        ''' </summary>
        Private Sub OnDigital__AcceptedOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__AcceptedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__AcceptedCompleted(Me, New Digital__AcceptedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital__Headers", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital__Headers(ByVal Local_Code As String) As String
            ' Takes the same single argument as Digital__Accepted and Digital___Headsup_Headers,
            ' so only the operation name tells these three requests apart.
            Dim results() As Object = Me.Invoke("Digital__Headers", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String)
            ' Forwards with a Nothing userState.
            Me.Digital__HeadersAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital__HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital__HeadersOperationCompleted Is Nothing) Then
                Me.Digital__HeadersOperationCompleted = AddressOf Me.OnDigital__HeadersOperationCompleted
            End If
            ' The operation name must match Digital__Headers exactly, with its two underscores.
            Me.InvokeAsync("Digital__Headers", New Object() {Local_Code}, Me.Digital__HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Digital__HeadersCompleted with the reply.
        ''' </summary>
        Private Sub OnDigital__HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital__HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital__HeadersCompleted(Me, New Digital__HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital___Headsup_Headers", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Headsup_Headers(ByVal Local_Code As String) As String
            ' This name has three underscores after Digital. Any mismatch between this string and
            ' the method name makes Invoke fail to find the method description.
            Dim results() As Object = Me.Invoke("Digital___Headsup_Headers", New Object() {Local_Code})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String)
            ' Forwards with a Nothing userState.
            Me.Digital___Headsup_HeadersAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital___Headsup_HeadersAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital___Headsup_HeadersOperationCompleted Is Nothing) Then
                Me.Digital___Headsup_HeadersOperationCompleted = AddressOf Me.OnDigital___Headsup_HeadersOperationCompleted
            End If
            ' Uses the Digital___Headsup_Headers delegate field, kept apart from the
            ' Digital__Headers one.
            Me.InvokeAsync("Digital___Headsup_Headers", New Object() {Local_Code}, Me.Digital___Headsup_HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Digital___Headsup_Headers.
        ''' </summary>
        Private Sub OnDigital___Headsup_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Headsup_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Headsup_HeadersCompleted(Me, New Digital___Headsup_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital_Fax__Posts__Insert", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Insert(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single) As Boolean
            ' Loc is a Single and travels as an XML float. With Option Strict Off, a caller
            ' passing a Double is narrowed to Single at the call without a compiler warning.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc})
            ' CType turns a Nothing result into False, so False may also mean there was no value.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single)
            ' Forwards with a Nothing userState.
            Me.Digital_Fax__Posts__InsertAsync(Local_Code, User, PO, Loc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__InsertAsync(ByVal Local_Code As String, ByVal User As String, ByVal PO As String, ByVal Loc As Single, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__InsertOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__InsertOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__InsertOperationCompleted
            End If
            ' The four values are sent in signature order: Local_Code, User, PO, Loc.
            Me.InvokeAsync("Digital_Fax__Posts__Insert", New Object() {Local_Code, User, PO, Loc}, Me.Digital_Fax__Posts__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Digital_Fax__Posts__InsertCompleted; handlers read the Boolean from the event
        ''' args.
        ''' </summary>
        Private Sub OnDigital_Fax__Posts__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__InsertCompleted(Me, New Digital_Fax__Posts__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital_Fax__Posts__Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Load(ByVal Local_Code As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The base64Binary data type on the return value makes the serializer decode the
            ' element's base64 text. results(0) is therefore already a Byte array, not text.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Load", New Object() {Local_Code})
            ' This is a reference cast. A Nothing result stays Nothing rather than becoming an
            ' empty array, so callers must check for it before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String)
            ' Forwards with a Nothing userState.
            Me.Digital_Fax__Posts__LoadAsync(Local_Code, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__LoadAsync(ByVal Local_Code As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__LoadOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__LoadOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__LoadOperationCompleted
            End If
            ' The byte payload comes back through the completed event's Results, not through a
            ' return value.
            Me.InvokeAsync("Digital_Fax__Posts__Load", New Object() {Local_Code}, Me.Digital_Fax__Posts__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Digital_Fax__Posts__Load.
        ''' </summary>
        Private Sub OnDigital_Fax__Posts__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__LoadCompleted(Me, New Digital_Fax__Posts__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital_Fax__Posts__Delete", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital_Fax__Posts__Delete(ByVal Local_Code As String, ByVal PO As String) As Boolean
            ' Deletion is keyed by Local_Code and PO. The Boolean reply is the only feedback this
            ' client gets.
            Dim results() As Object = Me.Invoke("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO})
            ' As with the insert, a Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String)
            ' Forwards with a Nothing userState.
            Me.Digital_Fax__Posts__DeleteAsync(Local_Code, PO, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital_Fax__Posts__DeleteAsync(ByVal Local_Code As String, ByVal PO As String, ByVal userState As Object)
            If (Me.Digital_Fax__Posts__DeleteOperationCompleted Is Nothing) Then
                Me.Digital_Fax__Posts__DeleteOperationCompleted = AddressOf Me.OnDigital_Fax__Posts__DeleteOperationCompleted
            End If
            ' Shares no delegate with the insert or load operations, so their completion events
            ' stay separate even when all three calls are pending at once.
            Me.InvokeAsync("Digital_Fax__Posts__Delete", New Object() {Local_Code, PO}, Me.Digital_Fax__Posts__DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Digital_Fax__Posts__DeleteCompleted.
        ''' </summary>
        Private Sub OnDigital_Fax__Posts__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital_Fax__Posts__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital_Fax__Posts__DeleteCompleted(Me, New Digital_Fax__Posts__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital___Get_PO", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO(ByVal Local_Code As String, ByVal JobID As String) As String
            ' Takes Local_Code and JobID. Digital___Get_PO__v2 below adds a third element.
            Dim results() As Object = Me.Invoke("Digital___Get_PO", New Object() {Local_Code, JobID})
            ' Returns the reply string as received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String)
            ' Forwards with a Nothing userState.
            Me.Digital___Get_POAsync(Local_Code, JobID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_POAsync(ByVal Local_Code As String, ByVal JobID As String, ByVal userState As Object)
            If (Me.Digital___Get_POOperationCompleted Is Nothing) Then
                Me.Digital___Get_POOperationCompleted = AddressOf Me.OnDigital___Get_POOperationCompleted
            End If
            ' The name carries three underscores, matching the method declaration.
            Me.InvokeAsync("Digital___Get_PO", New Object() {Local_Code, JobID}, Me.Digital___Get_POOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Digital___Get_PO.
        ''' </summary>
        Private Sub OnDigital___Get_POOperationCompleted(ByVal arg As Object)
            If (Not (Me.Digital___Get_POCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Digital___Get_POCompleted(Me, New Digital___Get_POCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Digital___Get_PO__v2", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Digital___Get_PO__v2(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String) As String
            ' Same first two elements as Digital___Get_PO, plus sClub as the third. Both
            ' operations stay callable, and each has its own delegate and event.
            Dim results() As Object = Me.Invoke("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub})
            ' Returns the reply string as received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String)
            ' Forwards with a Nothing userState.
            Me.Digital___Get_PO__v2Async(Local_Code, JobID, sClub, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Digital___Get_PO__v2Async(ByVal Local_Code As String, ByVal JobID As String, ByVal sClub As String, ByVal userState As Object)
            ' Builds the v2 completion delegate once and keeps it apart from the first version's
            ' field.
            If (Me.Digital___Get_PO__v2OperationCompleted Is Nothing) Then
                Me.Digital___Get_PO__v2OperationCompleted = AddressOf Me.OnDigital___Get_PO__v2OperationCompleted
            End If
            ' Starts the v2 call. Its outcome reaches callers only through the operation's
            ' completed event.
            Me.InvokeAsync("Digital___Get_PO__v2", New Object() {Local_Code, JobID, sClub}, Me.Digital___Get_PO__v2OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
