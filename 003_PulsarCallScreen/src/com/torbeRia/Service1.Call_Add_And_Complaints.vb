' Wraps a set of remote SOAP operations as client methods on Service1, and offers each one as a
' blocking call and as an event-based asynchronous call. A blocking call packs its arguments into
' an object array for Invoke, which sends a wrapped, literal SOAP request, waits for the reply and
' returns an array whose first element is cast to the declared return type. An asynchronous call
' creates a per-operation completion callback on first use, stores it in a field and starts
' InvokeAsync. When the reply arrives, that callback wraps the framework's completion data in an
' operation-specific args object and raises the matching Completed event. The only state shared
' between calls is those callback fields and the event handler lists, so a handler must be
' attached to the Completed event before the reply arrives, or that outcome is lost.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first argument becomes the SOAPAction header for this request. Wrapped with Literal
        ''' means the request and response are single elements in the given namespaces, with each
        ''' parameter as a child element named after it, so renaming sUsername or sPassword changes
        ''' the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Login_Code", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Code(ByVal sUsername As String, ByVal sPassword As String) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the method name exactly. Array entries are matched to parameters by position,
            ' so their order must follow the parameter list.
            Dim results() As Object = Me.Invoke("Login_Code", New Object() {sUsername, sPassword})
            ' Element 0 holds the single return value. If it is Nothing, the cast yields Nothing,
            ' so callers should check for Nothing before using the text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Use this overload when overlapping calls need not be told apart; it forwards with a
        ''' Nothing userState.
        ''' </summary>
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String)
            Me.Login_CodeAsync(sUsername, sPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back as UserState on the Completed event args, which lets a handler
        ''' match a reply to the call that started it when several calls are pending on this
        ''' instance.
        ''' </summary>
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            ' The callback delegate is built once on first use and reused by every later
            ' asynchronous Login_Code call on this instance.
            If (Me.Login_CodeOperationCompleted Is Nothing) Then
                Me.Login_CodeOperationCompleted = AddressOf Me.OnLogin_CodeOperationCompleted
            End If
            ' InvokeAsync returns at once, and the outcome of the call is later passed to the
            ' stored callback rather than returned here.
            Me.InvokeAsync("Login_Code", New Object() {sUsername, sPassword}, Me.Login_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs as the callback handed to InvokeAsync and turns the generic completion data into
        ''' the typed Login_CodeCompleted notification.
        ''' </summary>
        Private Sub OnLogin_CodeOperationCompleted(ByVal arg As Object)
            ' Login_CodeCompletedEvent is the hidden backing field that Visual Basic creates for
            ' the Login_CodeCompleted event. It is Nothing when no handler is attached, and then
            ' the result, including any error, is dropped without notice.
            If (Not (Me.Login_CodeCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes its callback an InvokeCompletedEventArgs, so this cast
                ' succeeds; an argument of any other type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed to the typed args constructor
                ' in that order. When Error is set or Cancelled is true, handlers should not rely
                ' on Results.
                RaiseEvent Login_CodeCompleted(Me, New Login_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two strings as Login_Code but has its own SOAPAction and wrapper element,
        ''' so the service treats it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Login_CodeONLY", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_CodeONLY(ByVal sUsername As String, ByVal sPassword As String) As String
            ' Invoke looks up this name just as it does for Login_Code, so renaming the method
            ' without changing the string breaks the call.
            Dim results() As Object = Me.Invoke("Login_CodeONLY", New Object() {sUsername, sPassword})
            ' A Nothing in element 0 reaches the caller as Nothing, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String)
            ' Forwards with a Nothing userState, so a handler cannot tell apart two such calls
            ' that are pending at once.
            Me.Login_CodeONLYAsync(sUsername, sPassword, Nothing)
        End Sub
        
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            ' This callback field is separate from the one Login_Code uses, so completions of the
            ' two operations raise different events even when both are pending.
            If (Me.Login_CodeONLYOperationCompleted Is Nothing) Then
                Me.Login_CodeONLYOperationCompleted = AddressOf Me.OnLogin_CodeONLYOperationCompleted
            End If
            ' Argument order here must match the blocking method's parameters, because the
            ' serialization rules come from that method's attributes, found by this name.
            Me.InvokeAsync("Login_CodeONLY", New Object() {sUsername, sPassword}, Me.Login_CodeONLYOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin_CodeONLYOperationCompleted(ByVal arg As Object)
            ' With no handler on Login_CodeONLYCompleted, the completion is ignored and any error
            ' is never seen.
            If (Not (Me.Login_CodeONLYCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the Login_CodeONLY-specific args so handlers get this operation's result
                ' type instead of the generic completion object.
                RaiseEvent Login_CodeONLYCompleted(Me, New Login_CodeONLYCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Request_Type is an Integer and is sent as an xs:int element, next to the two string
        ''' elements sCode and sData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/remote_checker__New_Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function remote_checker__New_Secure(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer) As String
            ' The Integer is boxed into the object array. It must stay in third place, because
            ' Invoke pairs array entries with parameters by position.
            Dim results() As Object = Me.Invoke("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type})
            ' Cast of element 0 to String; a Nothing reply value stays Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer)
            ' Forwards all three arguments unchanged with a Nothing userState.
            Me.remote_checker__New_SecureAsync(sCode, sData, Request_Type, Nothing)
        End Sub
        
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer, ByVal userState As Object)
            ' Lazily creates this operation's own callback, so its completions never reach another
            ' operation's Completed event.
            If (Me.remote_checker__New_SecureOperationCompleted Is Nothing) Then
                Me.remote_checker__New_SecureOperationCompleted = AddressOf Me.Onremote_checker__New_SecureOperationCompleted
            End If
            ' The same three values in the same order as the blocking call, because InvokeAsync
            ' serializes them using the attributes on remote_checker__New_Secure.
            Me.InvokeAsync("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type}, Me.remote_checker__New_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub Onremote_checker__New_SecureOperationCompleted(ByVal arg As Object)
            ' The outcome is delivered only when a handler is attached to
            ' remote_checker__New_SecureCompleted.
            If (Not (Me.remote_checker__New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and cancel flags are passed through, so a failed call reaches handlers
                ' through the event args instead of as an exception.
                RaiseEvent remote_checker__New_SecureCompleted(Me, New remote_checker__New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string parameters sent as sCode and sData child elements under this SOAPAction.
        ''' Other operations share these parameter names but have different wrapper elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_New_Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New_Secure(ByVal sCode As String, ByVal sData As String) As String
            ' Invoke serializes the strings in the declared order and blocks until the reply or a
            ' fault arrives; a fault surfaces as an exception from this call.
            Dim results() As Object = Me.Invoke("Call__Add_New_Secure", New Object() {sCode, sData})
            ' The String result in element 0 is returned as is, including Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with a Nothing userState.
            Me.Call__Add_New_SecureAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Creates the callback once per instance; later calls reuse the same delegate.
            If (Me.Call__Add_New_SecureOperationCompleted Is Nothing) Then
                Me.Call__Add_New_SecureOperationCompleted = AddressOf Me.OnCall__Add_New_SecureOperationCompleted
            End If
            ' Starts the call without blocking; completion comes back through
            ' OnCall__Add_New_SecureOperationCompleted.
            Me.InvokeAsync("Call__Add_New_Secure", New Object() {sCode, sData}, Me.Call__Add_New_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_New_SecureOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, this completion is dropped.
            If (Not (Me.Call__Add_New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in Call__Add_New_SecureCompletedEventArgs for handlers
                ' of Call__Add_New_SecureCompleted.
                RaiseEvent Call__Add_New_SecureCompleted(Me, New Call__Add_New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElement attribute makes the serializer write sData as base64 text inside its
        ''' element. For example, the three bytes 1, 2 and 3 travel as the text AQID, and the
        ''' service receives text rather than raw bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_New_Secure__Float", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New_Secure__Float(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal sData() As Byte) As String
            ' The byte array is stored as one object in the array, not spread out, so Invoke sees
            ' exactly two arguments matching the two parameters.
            Dim results() As Object = Me.Invoke("Call__Add_New_Secure__Float", New Object() {sCode, sData})
            ' The reply is still a String, even though the request carries binary data.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_New_Secure__FloatAsync(ByVal sCode As String, ByVal sData() As Byte)
            ' Forwards the byte array and a Nothing userState to the full overload.
            Me.Call__Add_New_Secure__FloatAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_New_Secure__FloatAsync(ByVal sCode As String, ByVal sData() As Byte, ByVal userState As Object)
            ' Each operation keeps its own callback field, so this one is created independently of
            ' the Call__Add_New_Secure field.
            If (Me.Call__Add_New_Secure__FloatOperationCompleted Is Nothing) Then
                Me.Call__Add_New_Secure__FloatOperationCompleted = AddressOf Me.OnCall__Add_New_Secure__FloatOperationCompleted
            End If
            ' InvokeAsync gets its serialization rules, including base64 for sData, from the
            ' attributes on the blocking Call__Add_New_Secure__Float method, found by this name.
            Me.InvokeAsync("Call__Add_New_Secure__Float", New Object() {sCode, sData}, Me.Call__Add_New_Secure__FloatOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_New_Secure__FloatOperationCompleted(ByVal arg As Object)
            ' Raises nothing when Call__Add_New_Secure__FloatCompleted has no handlers.
            If (Not (Me.Call__Add_New_Secure__FloatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes on the completion data unchanged, including any error raised while the
                ' base64 request was serialized or sent.
                RaiseEvent Call__Add_New_Secure__FloatCompleted(Me, New Call__Add_New_Secure__FloatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and return type as Call__Add_New_Secure, but a different SOAPAction and
        ''' wrapper element, so the two calls reach different service operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_New", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' The name string selects this method's metadata; it must match the method name
            ' exactly.
            Dim results() As Object = Me.Invoke("Call__Add_New", New Object() {sCode, sData})
            ' Returns the reply String, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with a Nothing userState.
            Me.Call__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Lazily sets up the Call__Add_New callback, reused on later calls.
            If (Me.Call__Add_NewOperationCompleted Is Nothing) Then
                Me.Call__Add_NewOperationCompleted = AddressOf Me.OnCall__Add_NewOperationCompleted
            End If
            ' Sends the same two strings in the same order as the blocking form.
            Me.InvokeAsync("Call__Add_New", New Object() {sCode, sData}, Me.Call__Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_NewOperationCompleted(ByVal arg As Object)
            ' Completions are discarded when Call__Add_NewCompleted has no handlers.
            If (Not (Me.Call__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands handlers a Call__Add_NewCompletedEventArgs built from the framework's
                ' completion data.
                RaiseEvent Call__Add_NewCompleted(Me, New Call__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings in, one String out, under the CallQuote__Add_New SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/CallQuote__Add_New", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallQuote__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' Argument order sCode then sData must follow the parameter list, because Invoke pairs
            ' entries with parameters by position.
            Dim results() As Object = Me.Invoke("CallQuote__Add_New", New Object() {sCode, sData})
            ' A Nothing return element stays Nothing for the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with a Nothing userState.
            Me.CallQuote__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Creates this operation's callback the first time an asynchronous CallQuote__Add_New
            ' call is made.
            If (Me.CallQuote__Add_NewOperationCompleted Is Nothing) Then
                Me.CallQuote__Add_NewOperationCompleted = AddressOf Me.OnCallQuote__Add_NewOperationCompleted
            End If
            ' Non-blocking; the reply arrives through OnCallQuote__Add_NewOperationCompleted.
            Me.InvokeAsync("CallQuote__Add_New", New Object() {sCode, sData}, Me.CallQuote__Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnCallQuote__Add_NewOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.CallQuote__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CallQuote__Add_NewCompleted(Me, New CallQuote__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binary counterpart of CallQuote__Add_New. Here sData is a byte array sent as base64 text
        ''' because of the XmlElement attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/CallQuote__Add_New__Floater", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallQuote__Add_New__Floater(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal sData() As Byte) As String
            ' The byte array goes into the argument array as one element, so the argument count
            ' matches the parameter count of two.
            Dim results() As Object = Me.Invoke("CallQuote__Add_New__Floater", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the byte array with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CallQuote__Add_New__FloaterAsync(ByVal sCode As String, ByVal sData() As Byte)
            Me.CallQuote__Add_New__FloaterAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub CallQuote__Add_New__FloaterAsync(ByVal sCode As String, ByVal sData() As Byte, ByVal userState As Object)
            ' This callback field belongs only to CallQuote__Add_New__Floater.
            If (Me.CallQuote__Add_New__FloaterOperationCompleted Is Nothing) Then
                Me.CallQuote__Add_New__FloaterOperationCompleted = AddressOf Me.OnCallQuote__Add_New__FloaterOperationCompleted
            End If
            ' The base64 encoding applies here too, because the rules are read from the blocking
            ' method's attributes through this name string.
            Me.InvokeAsync("CallQuote__Add_New__Floater", New Object() {sCode, sData}, Me.CallQuote__Add_New__FloaterOperationCompleted, userState)
        End Sub
        
        Private Sub OnCallQuote__Add_New__FloaterOperationCompleted(ByVal arg As Object)
            ' Without a handler on CallQuote__Add_New__FloaterCompleted, the result is lost.
            If (Not (Me.CallQuote__Add_New__FloaterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CallQuote__Add_New__FloaterCompleted(Me, New CallQuote__Add_New__FloaterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oTotalOwed is a Double and is sent as xs:double, so a decimal amount such as 19.99
        ''' travels as the nearest binary double, not as an exact decimal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Cal__Add_IntoDB", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double) As Long
            ' The Double is boxed into the array in third place, after the two strings, matching
            ' the parameter order.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed})
            ' CType of Nothing to Long gives 0 in Visual Basic, so if element 0 is Nothing the
            ' caller gets 0 with no error, and 0 cannot be told apart from an absent value.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double)
            ' Forwards all three values with a Nothing userState.
            Me.Cal__Add_IntoDBAsync(sCode, sData, oTotalOwed, Nothing)
        End Sub
        
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal userState As Object)
            ' Creates the Cal__Add_IntoDB callback once per instance.
            If (Me.Cal__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBOperationCompleted = AddressOf Me.OnCal__Add_IntoDBOperationCompleted
            End If
            ' Sends the same three values in the same order as the blocking call.
            Me.InvokeAsync("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed}, Me.Cal__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnCal__Add_IntoDBOperationCompleted(ByVal arg As Object)
            ' Drops the completion when no handler is attached.
            If (Not (Me.Cal__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the Long result inside Results; check Error and Cancelled
                ' first.
                RaiseEvent Cal__Add_IntoDBCompleted(Me, New Cal__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like Cal__Add_IntoDB, with lInvoice added as a fourth parameter sent as xs:long. Its own
        ''' SOAPAction keeps it a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Cal__Add_IntoDBb", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDBb(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long) As Long
            ' Four boxed values whose order must match the parameters sCode, sData, oTotalOwed and
            ' lInvoice.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice})
            ' Nothing in element 0 converts to 0 rather than failing.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long)
            ' Forwards the four values with a Nothing userState.
            Me.Cal__Add_IntoDBbAsync(sCode, sData, oTotalOwed, lInvoice, Nothing)
        End Sub
        
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal userState As Object)
            ' This operation's callback is separate from Cal__Add_IntoDB's, although the names
            ' differ only by the trailing b.
            If (Me.Cal__Add_IntoDBbOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBbOperationCompleted = AddressOf Me.OnCal__Add_IntoDBbOperationCompleted
            End If
            ' The serialization rules come from the blocking Cal__Add_IntoDBb method, found by
            ' this exact name string.
            Me.InvokeAsync("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice}, Me.Cal__Add_IntoDBbOperationCompleted, userState)
        End Sub
        
        Private Sub OnCal__Add_IntoDBbOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.Cal__Add_IntoDBbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Cal__Add_IntoDBbCompleted(Me, New Cal__Add_IntoDBbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends the Cal__Add_IntoDBb parameters with sAccount_Note as a fifth string element,
        ''' under its own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_IntoDB", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String) As Long
            ' All five arguments are positional. Inserting or reordering a parameter means
            ' changing this array to match.
            Dim results() As Object = Me.Invoke("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note})
            ' Returns a Long, with 0 when element 0 is Nothing.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String)
            ' Forwards the five values with a Nothing userState.
            Me.Call__Add_IntoDBAsync(sCode, sData, oTotalOwed, lInvoice, sAccount_Note, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String, ByVal userState As Object)
            ' Creates the Call__Add_IntoDB callback on first use only.
            If (Me.Call__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Call__Add_IntoDBOperationCompleted = AddressOf Me.OnCall__Add_IntoDBOperationCompleted
            End If
            ' The array mirrors the blocking call's argument order.
            Me.InvokeAsync("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note}, Me.Call__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_IntoDBOperationCompleted(ByVal arg As Object)
            ' Completions are ignored when Call__Add_IntoDBCompleted has no handlers.
            If (Not (Me.Call__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Add_IntoDBCompleted(Me, New Call__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Call_ID is a Long sent as xs:long, and Who__ID and Notes are strings. The reply is a
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Add_Notes", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String) As Boolean
            ' Mixed-type arguments are boxed into one array in declared order.
            Dim results() As Object = Me.Invoke("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes})
            ' CType of Nothing to Boolean gives False, so a missing reply value looks the same as
            ' an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String)
            ' Forwards with a Nothing userState.
            Me.Call__Add_NotesAsync(sCode, Call_ID, Who__ID, Notes, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String, ByVal userState As Object)
            ' Creates the Call__Add_Notes callback lazily.
            If (Me.Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Call__Add_NotesOperationCompleted = AddressOf Me.OnCall__Add_NotesOperationCompleted
            End If
            ' Same four arguments and order as the blocking form.
            Me.InvokeAsync("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes}, Me.Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_NotesOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Boolean outcome through Call__Add_NotesCompletedEventArgs,
                ' built from Results.
                RaiseEvent Call__Add_NotesCompleted(Me, New Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string parameters, sCode, sLoc and sComplaint, with a Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Complaint__Send_Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Send_Secure(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String) As Boolean
            ' Order must be sCode, sLoc, sComplaint, matching the parameters.
            Dim results() As Object = Me.Invoke("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint})
            ' Nothing converts to False here, in the same way as in Call__Add_Notes.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String)
            ' Forwards with a Nothing userState.
            Me.Complaint__Send_SecureAsync(sCode, sLoc, sComplaint, Nothing)
        End Sub
        
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String, ByVal userState As Object)
            ' Creates the Complaint__Send_Secure callback on first use.
            If (Me.Complaint__Send_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Send_SecureOperationCompleted = AddressOf Me.OnComplaint__Send_SecureOperationCompleted
            End If
            ' Sends the three strings in declared order without blocking.
            Me.InvokeAsync("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint}, Me.Complaint__Send_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnComplaint__Send_SecureOperationCompleted(ByVal arg As Object)
            ' Without handlers, the completion and any error are dropped.
            If (Not (Me.Complaint__Send_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Complaint__Send_SecureCompleted(Me, New Complaint__Send_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes sCode and sWhat and returns a String, under its own SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Complaint__Save_Secure", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Save_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two positional arguments, looked up by this method name.
            Dim results() As Object = Me.Invoke("Complaint__Save_Secure", New Object() {sCode, sWhat})
            ' A Nothing reply value stays Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes a Nothing userState to the overload that takes one.
        ''' </summary>
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.Complaint__Save_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
    End Class
    
End Namespace
