' Client-side calls to a SOAP web service over HTTP, each remote operation offered three ways: a
' blocking function that sends its arguments through Invoke and casts the first reply element, an
' Async pair that starts the same request without waiting, and a private callback that turns the
' finished request into an event. The Async sub without userState forwards Nothing to the overload
' with userState. That overload builds the callback delegate once, stores it in a per-operation
' field and calls InvokeAsync. When the reply, fault or cancellation arrives, the callback wraps
' the base class's InvokeCompletedEventArgs in the operation's typed args and raises its Completed
' event. The delegate fields and the events' backing fields are state held by one Service1
' instance. Argument arrays must follow each method's parameter order, because the base class
' pairs values with SOAP parameters by position.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for pulsar_Get_Disputed requests, shaped to fit a
        ''' SendOrPostCallback; its argument arrives as Object and is cast back before use.
        ''' </summary>
        Private Sub Onpulsar_Get_DisputedOperationCompleted(ByVal arg As Object)
            ' pulsar_Get_DisputedCompletedEvent is the backing delegate VB keeps for the
            ' pulsar_Get_DisputedCompleted event; it is Nothing while no handler is attached, so
            ' the check skips building args nobody would receive.
            If (Not (Me.pulsar_Get_DisputedCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs carrying the reply array, any
                ' exception, the cancel flag and the caller's userState; the parameter is Object
                ' only to fit the delegate type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed call does not throw here, because no caller is waiting on the stack;
                ' the exception travels in Error instead, and handlers must check it before
                ' reading any result.
                RaiseEvent pulsar_Get_DisputedCompleted(Me, New pulsar_Get_DisputedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS_Scheduled_New", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date) As Boolean
            ' Invoke wraps the four values in a request element named after the operation, sends
            ' it and blocks until the reply is read. The array order oLoc, sCode, sData,
            ' oScheduled must stay equal to the parameter list, since values are matched to
            ' parameters by position, not by name. A SOAP fault surfaces here as a SoapException
            ' and an HTTP failure as a WebException.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled})
            ' results(0) is the deserialized return value; any ByRef values would follow from
            ' index 1, as Login_Check shows. If the element came back as Nothing, CType to Boolean
            ' would yield False, indistinguishable from a real False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date)
            ' Passing Nothing as userState leaves the completed args without a caller token, so a
            ' handler cannot tell two overlapping calls of this overload apart.
            Me.pulsar_LS_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal userState As Object)
            ' The delegate is created on first use and kept, so every later call reuses the same
            ' callback instead of allocating a new one.
            If (Me.pulsar_LS_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_NewOperationCompleted
            End If
            ' InvokeAsync is given the synchronous method's name so it uses that method's SOAP
            ' settings; it returns at once, and the callback is later posted to the
            ' synchronization context current at this call, which in a Windows Forms app puts
            ' handlers back on the UI thread.
            Me.InvokeAsync("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled}, Me.pulsar_LS_Scheduled_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the outcome of pulsar_LS_Scheduled_New requests started by the Async overload
        ''' above.
        ''' </summary>
        Private Sub Onpulsar_LS_Scheduled_NewOperationCompleted(ByVal arg As Object)
            ' A reply that arrives while no handler is attached is dropped here, not queued for
            ' later subscribers.
            If (Not (Me.pulsar_LS_Scheduled_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A call cancelled with CancelAsync and the same userState also ends here, with
                ' Cancelled set and no usable result.
                RaiseEvent pulsar_LS_Scheduled_NewCompleted(Me, New pulsar_LS_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS__Set_Action", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Action(ByVal oLoc As Single, ByVal sCode As String) As String
            ' oLoc is a Single, so it keeps only about seven significant digits before it is sent;
            ' for example 16777217 becomes 16777216, the nearest value a Single can hold.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Action", New Object() {oLoc, sCode})
            ' The reply's first element is converted to String; if it was Nothing, CType leaves it
            ' Nothing, so the caller gets Nothing rather than an exception.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String)
            ' Same forwarding as the other stateless overloads: userState becomes Nothing and the
            ' stateful overload does the work.
            Me.pulsar_LS__Set_ActionAsync(oLoc, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            ' The field check runs on each call, but the assignment happens only once per Service1
            ' instance.
            If (Me.pulsar_LS__Set_ActionOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_ActionOperationCompleted = AddressOf Me.Onpulsar_LS__Set_ActionOperationCompleted
            End If
            ' Both the array and the delegate field belong to this operation alone; reusing
            ' another operation's delegate would raise the wrong Completed event.
            Me.InvokeAsync("pulsar_LS__Set_Action", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_ActionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion side of pulsar_LS__Set_Action; it follows the same cast-and-raise steps as
        ''' the other callbacks.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_ActionOperationCompleted(ByVal arg As Object)
            ' VB's RaiseEvent would also do nothing with no handlers; testing the backing field
            ' first avoids creating the args object for nobody.
            If (Not (Me.pulsar_LS__Set_ActionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args hold the reply array, where index 0 is the String result that the
                ' blocking form would have returned.
                RaiseEvent pulsar_LS__Set_ActionCompleted(Me, New pulsar_LS__Set_ActionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS__Set_Tech", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Tech(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long) As String
            ' The order here is sCode, sTech, lID, unlike the operations that start with oLoc; lID
            ' is a Long and goes out as a 64-bit integer.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID})
            ' Only the return value is read; the reply carries no ByRef values for this operation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long)
            ' Forwards to the four-argument overload with Nothing as userState.
            Me.pulsar_LS__Set_TechAsync(sCode, sTech, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long, ByVal userState As Object)
            ' The lazy setup keeps one delegate per operation, so pulsar_LS__Set_Tech calls never
            ' share a callback with pulsar_LS__Set_Quote, whose parameters are identical.
            If (Me.pulsar_LS__Set_TechOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_TechOperationCompleted = AddressOf Me.Onpulsar_LS__Set_TechOperationCompleted
            End If
            ' userState is handed through unchanged and returned in the completed args; it is also
            ' the key CancelAsync uses to find this call, so each call in flight needs its own
            ' object to be cancelled on its own.
            Me.InvokeAsync("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID}, Me.pulsar_LS__Set_TechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pulsar_LS__Set_TechCompleted with the reply, error, cancel flag and userState of
        ''' one finished request.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_TechOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_TechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run after pulsar_LS__Set_TechAsync has already returned, so any state
                ' they need must come through userState or the instance.
                RaiseEvent pulsar_LS__Set_TechCompleted(Me, New pulsar_LS__Set_TechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS__Set_Quote", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Quote(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long) As String
            ' Same shape as pulsar_LS__Set_Tech: sCode, then sQuote, then lID, sent as one wrapped
            ' request element.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID})
            ' The String result is returned as sent back, with no further parsing or checks.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long)
            ' Without a userState, this call cannot be singled out later by CancelAsync.
            Me.pulsar_LS__Set_QuoteAsync(sCode, sQuote, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long, ByVal userState As Object)
            ' The delegate is created only when this field is still Nothing.
            If (Me.pulsar_LS__Set_QuoteOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_QuoteOperationCompleted = AddressOf Me.Onpulsar_LS__Set_QuoteOperationCompleted
            End If
            ' The request is queued and the method returns before any network I/O finishes; errors
            ' show up only in the completed event.
            Me.InvokeAsync("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID}, Me.pulsar_LS__Set_QuoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for pulsar_LS__Set_Quote requests.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_QuoteOperationCompleted(ByVal arg As Object)
            ' If no one subscribed, the reply, including any error, is silently dropped.
            If (Not (Me.pulsar_LS__Set_QuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The userState passed to pulsar_LS__Set_QuoteAsync reappears here, letting a
                ' handler match the reply to its request.
                RaiseEvent pulsar_LS__Set_QuoteCompleted(Me, New pulsar_LS__Set_QuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS__Set_Notes", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Notes(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Takes the same oLoc and sCode pair as pulsar_LS__Set_Action, and oLoc has the same
            ' Single precision limit.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Notes", New Object() {oLoc, sCode})
            ' The first reply element is cast to String; a missing element comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String)
            ' Supplies Nothing for userState and forwards the two arguments unchanged.
            Me.pulsar_LS__Set_NotesAsync(oLoc, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            ' The stored delegate is shared by every pulsar_LS__Set_Notes async call on this
            ' instance.
            If (Me.pulsar_LS__Set_NotesOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_NotesOperationCompleted = AddressOf Me.Onpulsar_LS__Set_NotesOperationCompleted
            End If
            ' Sends oLoc and sCode in that order, matching the blocking form's array.
            Me.InvokeAsync("pulsar_LS__Set_Notes", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns a finished pulsar_LS__Set_Notes request into the pulsar_LS__Set_NotesCompleted
        ''' event.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed across unchanged, so handlers see the
                ' same values the base class produced.
                RaiseEvent pulsar_LS__Set_NotesCompleted(Me, New pulsar_LS__Set_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS_Scheduled_Get", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_Get(ByVal oLoc As Single, ByVal sCode As String) As String
            ' A read operation with the same two inputs as the write calls above; the reply comes
            ' back as one String, shaped by the server.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode})
            ' results(0) is the only element the reply carries for this operation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String)
            ' Forwards with Nothing as userState.
            Me.pulsar_LS_Scheduled_GetAsync(oLoc, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            ' The lazy setup is the same as in every other stateful Async overload in this class.
            If (Me.pulsar_LS_Scheduled_GetOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_GetOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_GetOperationCompleted
            End If
            ' The request is sent in the background, and the result arrives through
            ' pulsar_LS_Scheduled_GetCompleted.
            Me.InvokeAsync("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode}, Me.pulsar_LS_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for pulsar_LS_Scheduled_Get; it runs on the synchronization context captured
        ''' when the request started.
        ''' </summary>
        Private Sub Onpulsar_LS_Scheduled_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the raw reply array, where index 0 is the String that the
                ' blocking form returns.
                RaiseEvent pulsar_LS_Scheduled_GetCompleted(Me, New pulsar_LS_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_ServerTime", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_ServerTime() As Date
            ' New Object(-1) {} is an empty array: VB array bounds are upper bounds, so -1 gives
            ' zero elements for an operation with no parameters.
            Dim results() As Object = Me.Invoke("misc_ServerTime", New Object(-1) {})
            ' The reply's dateTime value is unboxed to Date; a Nothing element would convert to
            ' Date's default, midnight 1 January of year 1.
            Return CType(results(0),Date)
        End Function
        
        '''<remarks/>
        Public Overloads Sub misc_ServerTimeAsync()
            ' The parameterless form passes only Nothing as userState.
            Me.misc_ServerTimeAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub misc_ServerTimeAsync(ByVal userState As Object)
            ' Built once, then reused by each later misc_ServerTimeAsync call.
            If (Me.misc_ServerTimeOperationCompleted Is Nothing) Then
                Me.misc_ServerTimeOperationCompleted = AddressOf Me.Onmisc_ServerTimeOperationCompleted
            End If
            ' The same empty argument array is used as in the blocking call, so both forms send an
            ' identical request.
            Me.InvokeAsync("misc_ServerTime", New Object(-1) {}, Me.misc_ServerTimeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises misc_ServerTimeCompleted when a server-time request finishes or fails.
        ''' </summary>
        Private Sub Onmisc_ServerTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_ServerTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The server's time reaches handlers only after the round trip, so it is already
                ' slightly older than the server clock.
                RaiseEvent misc_ServerTimeCompleted(Me, New misc_ServerTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_Models_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Models_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' sCode and sCodeID go out in that order; several later operations (misc_Makes_Load,
            ' times_Username, times_Password, times_Pricing_Headers) use the same two-string
            ' shape.
            Dim results() As Object = Me.Invoke("misc_Models_Load", New Object() {sCode, sCodeID})
            ' The list comes back as one String, and any splitting of it is up to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Stateless form: userState is Nothing.
            Me.misc_Models_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Each operation has its own delegate field; misc_Models_Load and misc_Makes_Load take
            ' the same arguments but must not share callbacks.
            If (Me.misc_Models_LoadOperationCompleted Is Nothing) Then
                Me.misc_Models_LoadOperationCompleted = AddressOf Me.Onmisc_Models_LoadOperationCompleted
            End If
            ' Sends the same two-element array as the blocking call.
            Me.InvokeAsync("misc_Models_Load", New Object() {sCode, sCodeID}, Me.misc_Models_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion side of misc_Models_Load.
        ''' </summary>
        Private Sub Onmisc_Models_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Models_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the same four fields every callback in this class passes
                ' on.
                RaiseEvent misc_Models_LoadCompleted(Me, New misc_Models_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_Makes_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Makes_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Same two-string request as misc_Models_Load, but with a different operation name and
            ' therefore a different SOAP action.
            Dim results() As Object = Me.Invoke("misc_Makes_Load", New Object() {sCode, sCodeID})
            ' Returns the first reply element as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with no userState.
            Me.misc_Makes_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Lazy delegate setup for misc_Makes_Load.
            If (Me.misc_Makes_LoadOperationCompleted Is Nothing) Then
                Me.misc_Makes_LoadOperationCompleted = AddressOf Me.Onmisc_Makes_LoadOperationCompleted
            End If
            ' Returns as soon as the request is queued; the result comes through
            ' misc_Makes_LoadCompleted.
            Me.InvokeAsync("misc_Makes_Load", New Object() {sCode, sCodeID}, Me.misc_Makes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for misc_Makes_Load requests.
        ''' </summary>
        Private Sub Onmisc_Makes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Makes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when at least one handler is attached at the moment the reply is
                ' processed.
                RaiseEvent misc_Makes_LoadCompleted(Me, New misc_Makes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Login_Check", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Check(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByRef sName As String) As String
            ' sName is sent in the request as well as read back, because a ByRef parameter maps to
            ' an in/out SOAP part; the reply carries the return value first and the updated sName
            ' second.
            Dim results() As Object = Me.Invoke("Login_Check", New Object() {sUser, sPassword, Local_Code, sName})
            ' Index 1 holds the new sName; it is written into the caller's variable before the
            ' return value is produced, so the caller gets the name even if it ignores the
            ' returned String.
            sName = CType(results(1),String)
            ' Index 0 is the operation's own String result, separate from sName.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String)
            ' The async form takes sName ByVal, so the updated name cannot come back through the
            ' argument; it is only in the reply array that the completed args wrap.
            Me.Login_CheckAsync(sUser, sPassword, Local_Code, sName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String, ByVal userState As Object)
            ' Lazy delegate setup, the same as in the other stateful overloads.
            If (Me.Login_CheckOperationCompleted Is Nothing) Then
                Me.Login_CheckOperationCompleted = AddressOf Me.OnLogin_CheckOperationCompleted
            End If
            ' All four values, sName included, go into the request in the same order as the
            ' blocking call.
            Me.InvokeAsync("Login_Check", New Object() {sUser, sPassword, Local_Code, sName}, Me.Login_CheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for Login_Check; both the result and the returned sName are in
        ''' invokeArgs.Results.
        ''' </summary>
        Private Sub OnLogin_CheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.Login_CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array is passed whole, so index 0 (result) and index 1 (sName) both
                ' reach the handler.
                RaiseEvent Login_CheckCompleted(Me, New Login_CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Version", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Version(ByVal iVer As Integer) As Boolean
            ' iVer goes out as a 32-bit integer, and the reply is read back as a Boolean.
            Dim results() As Object = Me.Invoke("times_Version", New Object() {iVer})
            ' If the element were missing, CType would give False, the same as a real negative
            ' answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer)
            ' Forwards with Nothing as userState.
            Me.times_VersionAsync(iVer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer, ByVal userState As Object)
            ' Creates the callback delegate only on first use.
            If (Me.times_VersionOperationCompleted Is Nothing) Then
                Me.times_VersionOperationCompleted = AddressOf Me.Ontimes_VersionOperationCompleted
            End If
            ' A one-element array here, because the operation takes the single iVer parameter.
            Me.InvokeAsync("times_Version", New Object() {iVer}, Me.times_VersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback that raises times_VersionCompleted.
        ''' </summary>
        Private Sub Ontimes_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Boolean through the typed args, once they have checked Error
                ' and Cancelled.
                RaiseEvent times_VersionCompleted(Me, New times_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Username", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Username(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Same sCode and sCodeID request shape as misc_Models_Load, under the times_Username
            ' operation name.
            Dim results() As Object = Me.Invoke("times_Username", New Object() {sCode, sCodeID})
            ' Returns the reply's first element as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Stateless forwarding overload.
            Me.times_UsernameAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Lazy per-operation delegate, kept separate from times_Password's even though the two
            ' take the same arguments.
            If (Me.times_UsernameOperationCompleted Is Nothing) Then
                Me.times_UsernameOperationCompleted = AddressOf Me.Ontimes_UsernameOperationCompleted
            End If
            ' Sends asynchronously; the reply arrives through times_UsernameCompleted.
            Me.InvokeAsync("times_Username", New Object() {sCode, sCodeID}, Me.times_UsernameOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for times_Username.
        ''' </summary>
        Private Sub Ontimes_UsernameOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_UsernameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the base class's four completion fields into the typed args unchanged.
                RaiseEvent times_UsernameCompleted(Me, New times_UsernameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Password", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Password(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Another two-string request; only the operation name sets it apart from
            ' times_Username.
            Dim results() As Object = Me.Invoke("times_Password", New Object() {sCode, sCodeID})
            ' The String reply is returned as-is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Forwards with Nothing as userState.
            Me.times_PasswordAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The delegate field for this operation is filled on its first async call.
            If (Me.times_PasswordOperationCompleted Is Nothing) Then
                Me.times_PasswordOperationCompleted = AddressOf Me.Ontimes_PasswordOperationCompleted
            End If
            ' The request goes out without blocking, under the times_Password operation name.
            Me.InvokeAsync("times_Password", New Object() {sCode, sCodeID}, Me.times_PasswordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback that raises times_PasswordCompleted.
        ''' </summary>
        Private Sub Ontimes_PasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When Error is set, the Results array carried along should not be read as a
                ' value.
                RaiseEvent times_PasswordCompleted(Me, New times_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Same two-string request shape, returning a String.
            Dim results() As Object = Me.Invoke("times_Pricing_Headers", New Object() {sCode, sCodeID})
            ' Casts reply element 0 to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' Stateless forwarding overload.
            Me.times_Pricing_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' Lazy delegate creation for times_Pricing_Headers.
            If (Me.times_Pricing_HeadersOperationCompleted Is Nothing) Then
                Me.times_Pricing_HeadersOperationCompleted = AddressOf Me.Ontimes_Pricing_HeadersOperationCompleted
            End If
            ' Sends the two values in the blocking form's order.
            Me.InvokeAsync("times_Pricing_Headers", New Object() {sCode, sCodeID}, Me.times_Pricing_HeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for times_Pricing_Headers.
        ''' </summary>
        Private Sub Ontimes_Pricing_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises times_Pricing_HeadersCompleted with the wrapped reply.
                RaiseEvent times_Pricing_HeadersCompleted(Me, New times_Pricing_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String) As String
            ' Adds sNum as a third string after sCode and sCodeID; the position of each value
            ' decides which parameter it fills.
            Dim results() As Object = Me.Invoke("times_Pricing_Load", New Object() {sCode, sCodeID, sNum})
            ' The first reply element comes back as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String)
            ' Forwards the three strings with Nothing as userState.
            Me.times_Pricing_LoadAsync(sCode, sCodeID, sNum, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String, ByVal userState As Object)
            ' The callback delegate is created only on first use.
            If (Me.times_Pricing_LoadOperationCompleted Is Nothing) Then
                Me.times_Pricing_LoadOperationCompleted = AddressOf Me.Ontimes_Pricing_LoadOperationCompleted
            End If
            ' The three-element array mirrors the blocking call exactly.
            Me.InvokeAsync("times_Pricing_Load", New Object() {sCode, sCodeID, sNum}, Me.times_Pricing_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for times_Pricing_Load.
        ''' </summary>
        Private Sub Ontimes_Pricing_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the String reply at index 0 of Results.
                RaiseEvent times_Pricing_LoadCompleted(Me, New times_Pricing_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Long
            ' sData is the third value, after sCode and sCodeID, and the reply is read as a 64-bit
            ' integer.
            Dim results() As Object = Me.Invoke("times_Pricing_Add", New Object() {sCode, sCodeID, sData})
            ' CType unboxes the Long; a missing element would convert to 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' Forwards to the overload that takes a userState, passing Nothing.
            Me.times_Pricing_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
    End Class
    
End Namespace
