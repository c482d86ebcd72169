' Client-side proxy methods that call a SOAP web service over HTTP, one group per remote
' operation, all sending through the SoapHttpClientProtocol base class. A blocking function packs
' its arguments into an Object array in declared order, calls Invoke, and casts element 0 of the
' reply to the return type; any ByRef value comes back in the elements after it. The Async
' overloads send the same array through InvokeAsync and return at once. A per-operation completion
' delegate, created on first use and then kept on the instance, later turns the base class result
' into that operation's Completed event. Handlers must be attached to that event before the reply
' arrives, because a completion that finds no handler is dropped.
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
        ''' Starts pulsar_LS__Set_Quote without blocking and returns at once; the reply arrives
        ''' later through pulsar_LS__Set_QuoteCompleted. userState is handed back untouched as the
        ''' event's UserState, so a caller with several calls in flight can tell the replies apart,
        ''' and the base class CancelAsync takes the same object to cancel this call.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long, ByVal userState As Object)
            ' The completion delegate is built only the first time and then reused by every later
            ' call of this operation on the same instance, so no new delegate is allocated per
            ' call.
            If (Me.pulsar_LS__Set_QuoteOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_QuoteOperationCompleted = AddressOf Me.Onpulsar_LS__Set_QuoteOperationCompleted
            End If
            ' Arguments are boxed in declared order, and that order fixes the order of child
            ' elements in the wrapper element; for example lID = 42 goes out as the third child,
            ' written as a 64-bit integer.
            Me.InvokeAsync("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID}, Me.pulsar_LS__Set_QuoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync captures the synchronization context current when the call starts and posts
        ''' this callback through it, so in a desktop app it runs on the thread that started the
        ''' call rather than on a network thread.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_QuoteOperationCompleted(ByVal arg As Object)
            ' In Visual Basic, the event name plus Event is the event's hidden backing delegate,
            ' and it is Nothing when no handler is attached; in that case the outcome, including
            ' any error, is discarded silently.
            If (Not (Me.pulsar_LS__Set_QuoteCompletedEvent) Is Nothing) Then
                ' The base class builds arg as InvokeCompletedEventArgs; on success Results holds
                ' the reply values, while on a fault, a transport failure or a cancellation Error
                ' or Cancelled is set instead.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four parts of the base result go unchanged into the operation's own
                ' event-args type, and handlers run synchronously inside this callback.
                RaiseEvent pulsar_LS__Set_QuoteCompleted(Me, New pulsar_LS__Set_QuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In document/literal wrapped style, each parameter name becomes an XML element name
        ''' inside a wrapper element named after the operation, in the request namespace. Renaming
        ''' oLoc or sCode therefore changes what the server receives. The first attribute argument
        ''' is sent as the SOATorbeRia header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS__Set_Notes", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Notes(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Invoke blocks the calling thread until the reply is parsed; a SOAP fault from the
            ' server surfaces as a SoapException and a network failure as a WebException, so
            ' nothing is returned in those cases. oLoc is written as an XML float, so 1.5 goes out
            ' as 1.5.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Notes", New Object() {oLoc, sCode})
            ' A nil return element arrives here as Nothing, and CType passes Nothing through for a
            ' String, so callers should handle Nothing as well as an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means the completed event's UserState is Nothing, so
        ''' concurrent calls through this overload cannot be told apart by it.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS__Set_NotesAsync(oLoc, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same flow as the blocking pulsar_LS__Set_Notes, except the reply string reaches the
        ''' caller only through pulsar_LS__Set_NotesCompleted.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            ' The cached delegate stays valid for the life of this instance, so the check succeeds
            ' only on the first asynchronous Set_Notes call.
            If (Me.pulsar_LS__Set_NotesOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_NotesOperationCompleted = AddressOf Me.Onpulsar_LS__Set_NotesOperationCompleted
            End If
            ' The operation name passed here selects the method whose SOAP attribute controls
            ' serialization, so it must match the blocking function's name exactly.
            Me.InvokeAsync("pulsar_LS__Set_Notes", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Posted back on the caller's synchronization context once the Set_Notes reply, an error
        ''' or a cancellation is known.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_NotesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply is thrown away, and so is an error.
            If (Not (Me.pulsar_LS__Set_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_NotesCompleted(Me, New pulsar_LS__Set_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI and namespaces here must agree with the service description: the request
        ''' wrapper element and its children are written in the request namespace, and the reply is
        ''' read from the response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS_Scheduled_Get", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_Get(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Same two-argument shape as pulsar_LS__Set_Notes, with oLoc sent as a float and sCode
            ' as a string.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode})
            ' Element 0 holds the operation's single return value, since this operation has no
            ' ByRef parameters.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards Nothing as the user state.
        ''' </summary>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS_Scheduled_GetAsync(oLoc, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns before any network traffic completes, so the caller must not read results until
        ''' pulsar_LS_Scheduled_GetCompleted fires.
        ''' </summary>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS_Scheduled_GetOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_GetOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_GetOperationCompleted
            End If
            ' The delegate passed here is the cached field, so every Scheduled_Get call on this
            ' instance completes through the same handler.
            Me.InvokeAsync("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode}, Me.pulsar_LS_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_LS_Scheduled_GetOperationCompleted(ByVal arg As Object)
            ' A handler attached only after the reply has arrived misses this result.
            If (Not (Me.pulsar_LS_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS_Scheduled_GetCompleted(Me, New pulsar_LS_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with no parameters, so the request wrapper element is sent with
        ''' no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_ServerTime", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_ServerTime() As Date
            ' New Object(-1) {} declares an upper bound of -1, which in Visual Basic means an
            ' array with zero elements.
            Dim results() As Object = Me.Invoke("misc_ServerTime", New Object(-1) {})
            ' If results(0) were Nothing, CType would give Date's default value, midnight on 1
            ' January of year 1, rather than throw, so that value can stand for a missing time.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub misc_ServerTimeAsync()
            Me.misc_ServerTimeAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares the zero-element argument array form with the blocking misc_ServerTime.
        ''' </summary>
        Public Overloads Sub misc_ServerTimeAsync(ByVal userState As Object)
            If (Me.misc_ServerTimeOperationCompleted Is Nothing) Then
                Me.misc_ServerTimeOperationCompleted = AddressOf Me.Onmisc_ServerTimeOperationCompleted
            End If
            ' A new empty array is built per call, so calls do not share argument storage.
            Me.InvokeAsync("misc_ServerTime", New Object(-1) {}, Me.misc_ServerTimeOperationCompleted, userState)
        End Sub
        
        Private Sub Onmisc_ServerTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_ServerTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_ServerTimeCompleted(Me, New misc_ServerTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_Models_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Models_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' sCode and sCodeID go out as two string child elements in this order; a Nothing
            ' string is omitted or written as nil by the serializer rather than as an empty
            ' string.
            Dim results() As Object = Me.Invoke("misc_Models_Load", New Object() {sCode, sCodeID})
            ' The loaded data comes back as a single string, whose format is set by the server.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.misc_Models_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous counterpart of misc_Models_Load; its reply reaches callers only through
        ''' misc_Models_LoadCompleted.
        ''' </summary>
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.misc_Models_LoadOperationCompleted Is Nothing) Then
                Me.misc_Models_LoadOperationCompleted = AddressOf Me.Onmisc_Models_LoadOperationCompleted
            End If
            ' Argument order matches the blocking function, so both paths produce the same request
            ' body.
            Me.InvokeAsync("misc_Models_Load", New Object() {sCode, sCodeID}, Me.misc_Models_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmisc_Models_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Models_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_Models_LoadCompleted(Me, New misc_Models_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_Makes_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Makes_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Same two-argument shape as misc_Models_Load. Only the operation name and the
            ' SOATorbeRia differ.
            Dim results() As Object = Me.Invoke("misc_Makes_Load", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.misc_Makes_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-delegate and InvokeAsync pattern as misc_Models_LoadAsync, but
        ''' under its own delegate field and event.
        ''' </summary>
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.misc_Makes_LoadOperationCompleted Is Nothing) Then
                Me.misc_Makes_LoadOperationCompleted = AddressOf Me.Onmisc_Makes_LoadOperationCompleted
            End If
            ' The operation name here selects misc_Makes_Load's SOAP attribute for serialization
            ' and the action URI.
            Me.InvokeAsync("misc_Makes_Load", New Object() {sCode, sCodeID}, Me.misc_Makes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmisc_Makes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Makes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_Makes_LoadCompleted(Me, New misc_Makes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Login_Check", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Check(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByRef sName As String) As String
            ' sName is ByRef, so its current value is sent with the request as the fourth child
            ' element, in addition to coming back in the reply.
            Dim results() As Object = Me.Invoke("Login_Check", New Object() {sUser, sPassword, Local_Code, sName})
            ' Invoke returns the return value first and then the ByRef values in parameter order,
            ' so results(1) is the server's sName and overwrites the caller's variable; a caller
            ' passing "" gets back whatever name the reply carries, or Nothing if the element is
            ' nil.
            sName = CType(results(1),String)
            ' Read after sName is written, although the order does not matter here since both
            ' values are already in the array.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' In the Async form sName is ByVal, so the caller's variable is never updated; any name
        ''' the server returns is available only through the Login_CheckCompleted event args.
        ''' </summary>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String)
            Me.Login_CheckAsync(sUser, sPassword, Local_Code, sName, Nothing)
        End Sub
        
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String, ByVal userState As Object)
            If (Me.Login_CheckOperationCompleted Is Nothing) Then
                Me.Login_CheckOperationCompleted = AddressOf Me.OnLogin_CheckOperationCompleted
            End If
            ' All four values, including the incoming sName, are sent just as in the blocking
            ' call.
            Me.InvokeAsync("Login_Check", New Object() {sUser, sPassword, Local_Code, sName}, Me.Login_CheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin_CheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.Login_CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Login_CheckCompleted(Me, New Login_CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Version", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Version(ByVal iVer As Integer) As Boolean
            ' iVer is written as a 32-bit XML int; a value outside that range cannot reach this
            ' method because the parameter is Integer.
            Dim results() As Object = Me.Invoke("times_Version", New Object() {iVer})
            ' If results(0) were Nothing, CType would give False rather than throw, so a missing
            ' answer looks the same as a negative one.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer)
            Me.times_VersionAsync(iVer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Delivers the Boolean result only through times_VersionCompleted, never as a return
        ''' value.
        ''' </summary>
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer, ByVal userState As Object)
            If (Me.times_VersionOperationCompleted Is Nothing) Then
                Me.times_VersionOperationCompleted = AddressOf Me.Ontimes_VersionOperationCompleted
            End If
            Me.InvokeAsync("times_Version", New Object() {iVer}, Me.times_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_VersionCompleted(Me, New times_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Username", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Username(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Same two-string request as misc_Models_Load, under its own operation name and action
            ' URI.
            Dim results() As Object = Me.Invoke("times_Username", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_UsernameAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately; the username string arrives later through times_UsernameCompleted.
        ''' </summary>
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_UsernameOperationCompleted Is Nothing) Then
                Me.times_UsernameOperationCompleted = AddressOf Me.Ontimes_UsernameOperationCompleted
            End If
            Me.InvokeAsync("times_Username", New Object() {sCode, sCodeID}, Me.times_UsernameOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_UsernameOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_UsernameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_UsernameCompleted(Me, New times_UsernameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Password", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Password(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Uses the same request shape as times_Username; only the operation name and action
            ' URI differ.
            Dim results() As Object = Me.Invoke("times_Password", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_PasswordAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call shares the instance's cached times_Password completion delegate.
        ''' </summary>
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_PasswordOperationCompleted Is Nothing) Then
                Me.times_PasswordOperationCompleted = AddressOf Me.Ontimes_PasswordOperationCompleted
            End If
            Me.InvokeAsync("times_Password", New Object() {sCode, sCodeID}, Me.times_PasswordOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_PasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_PasswordCompleted(Me, New times_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' The headers come back as one server-formatted string in element 0.
            Dim results() As Object = Me.Invoke("times_Pricing_Headers", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_Pricing_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Pricing_HeadersOperationCompleted Is Nothing) Then
                Me.times_Pricing_HeadersOperationCompleted = AddressOf Me.Ontimes_Pricing_HeadersOperationCompleted
            End If
            Me.InvokeAsync("times_Pricing_Headers", New Object() {sCode, sCodeID}, Me.times_Pricing_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_HeadersCompleted(Me, New times_Pricing_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String) As String
            ' sNum is sent as a string, not a number, so any numeric formatting is left to the
            ' caller.
            Dim results() As Object = Me.Invoke("times_Pricing_Load", New Object() {sCode, sCodeID, sNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String)
            Me.times_Pricing_LoadAsync(sCode, sCodeID, sNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passes three arguments plus userState; userState is not sent to the server and only
        ''' comes back in the completed event.
        ''' </summary>
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String, ByVal userState As Object)
            If (Me.times_Pricing_LoadOperationCompleted Is Nothing) Then
                Me.times_Pricing_LoadOperationCompleted = AddressOf Me.Ontimes_Pricing_LoadOperationCompleted
            End If
            Me.InvokeAsync("times_Pricing_Load", New Object() {sCode, sCodeID, sNum}, Me.times_Pricing_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_LoadCompleted(Me, New times_Pricing_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Long
            ' sData is sent as one string element, so structured pricing data must already be
            ' encoded as text by the caller.
            Dim results() As Object = Me.Invoke("times_Pricing_Add", New Object() {sCode, sCodeID, sData})
            ' The reply element is a 64-bit integer that the serializer has already boxed as Long,
            ' so CType only unboxes it; Nothing would give 0.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Pricing_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Pricing_AddOperationCompleted Is Nothing) Then
                Me.times_Pricing_AddOperationCompleted = AddressOf Me.Ontimes_Pricing_AddOperationCompleted
            End If
            ' The Long result of this call reaches callers only through
            ' times_Pricing_AddCompleted.
            Me.InvokeAsync("times_Pricing_Add", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_AddCompleted(Me, New times_Pricing_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' Same three-string request as times_Pricing_Add, but the reply is read as a Boolean.
            Dim results() As Object = Me.Invoke("times_Pricing_Update", New Object() {sCode, sCodeID, sData})
            ' A Nothing slot converts to False, so a failed update and a missing reply look alike
            ' at this level.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Pricing_UpdateAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Pricing_UpdateOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateOperationCompleted
            End If
            Me.InvokeAsync("times_Pricing_Update", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_UpdateCompleted(Me, New times_Pricing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Delete", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long) As Boolean
            ' Unlike the other pricing calls, the third argument is a Long, written as a 64-bit
            ' XML integer.
            Dim results() As Object = Me.Invoke("times_Pricing_Delete", New Object() {sCode, sCodeID, lID})
            ' True or False comes straight from the reply's single element; SOAP faults throw
            ' before this line runs.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long)
            ' Forwards Nothing as userState, so the completion cannot be matched to a specific
            ' call by that value.
            Me.times_Pricing_DeleteAsync(sCode, sCodeID, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three values as times_Pricing_Delete, with the delegate created only on
        ''' the first asynchronous delete from this instance.
        ''' </summary>
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.times_Pricing_DeleteOperationCompleted Is Nothing) Then
                Me.times_Pricing_DeleteOperationCompleted = AddressOf Me.Ontimes_Pricing_DeleteOperationCompleted
            End If
            ' InvokeAsync gets the cached delegate, so completion runs through
            ' Ontimes_Pricing_DeleteOperationCompleted on the caller's synchronization context.
            Me.InvokeAsync("times_Pricing_Delete", New Object() {sCode, sCodeID, lID}, Me.times_Pricing_DeleteOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
