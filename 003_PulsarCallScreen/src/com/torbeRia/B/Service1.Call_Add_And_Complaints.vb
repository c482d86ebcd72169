' Client-side SOAP proxy calls for logging in, running a remote check, adding calls, quotes,
' database entries and notes, and sending or saving complaints. Each operation follows one
' pattern: a blocking function passes its arguments to Invoke and casts element 0 of the returned
' array to its declared type. An Async overload without state forwards Nothing as userState, and
' the full Async overload lazily stores a completion delegate in a per-operation field before
' handing the request to InvokeAsync. When the request finishes, the matching private
' On...OperationCompleted handler wraps the library's InvokeCompletedEventArgs in an
' operation-specific args object and raises that operation's Completed event. The delegate fields
' and events belong to the Service1 instance, so every call made on one instance shares them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first argument is sent as the SOATorbeRia header. With Wrapped style the body is an
        ''' element named after the operation, with one child per parameter named after that
        ''' parameter, so renaming sUsername or sPassword changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Login_Code", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Code(ByVal sUsername As String, ByVal sPassword As String) As String
            ' Invoke builds the request from the operation name and the argument array, blocks
            ' until the response arrives, and returns the deserialized values with the return
            ' value at index 0; a SOAP fault from the service is thrown as an exception here, not
            ' returned as a string.
            Dim results() As Object = Me.Invoke("Login_Code", New Object() {sUsername, sPassword})
            ' The explicit CType keeps the String contract visible, since Option Strict Off would
            ' otherwise allow the Object to be converted silently.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so a handler cannot tell two
        ''' overlapping Login_Code calls apart by their state object.
        ''' </summary>
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String)
            ' Delegates to the three-argument overload so the callback setup lives in one place.
            Me.Login_CodeAsync(sUsername, sPassword, Nothing)
        End Sub
        
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous call on this
            ' instance and reused after that; InvokeAsync calls it when the request finishes.
            If (Me.Login_CodeOperationCompleted Is Nothing) Then
                Me.Login_CodeOperationCompleted = AddressOf Me.OnLogin_CodeOperationCompleted
            End If
            ' Returns at once; the array must keep the same order as the synchronous call because
            ' entries are matched to sUsername and sPassword by position, and userState travels
            ' with the request and comes back unchanged in the event args.
            Me.InvokeAsync("Login_Code", New Object() {sUsername, sPassword}, Me.Login_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous request ends, whether it succeeded, failed or was cancelled;
        ''' arg is the InvokeCompletedEventArgs instance InvokeAsync hands to its callback.
        ''' </summary>
        Private Sub OnLogin_CodeOperationCompleted(ByVal arg As Object)
            ' Login_CodeCompletedEvent is the hidden delegate field VB creates for the
            ' Login_CodeCompleted event; with no handler attached the outcome, including any
            ' error, is dropped without building event args.
            If (Not (Me.Login_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through instead of being thrown, so a handler
                ' must check them before it reads the result.
                RaiseEvent Login_CodeCompleted(Me, New Login_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The element names match Login_Code exactly, so the service tells the two operations
        ''' apart only by the SOATorbeRia and the wrapper element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Login_CodeONLY", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_CodeONLY(ByVal sUsername As String, ByVal sPassword As String) As String
            ' Invoke finds this method's SOAP action and wrapper element by the operation name
            ' given here, so the string must match the method name exactly or the call is routed
            ' wrongly.
            Dim results() As Object = Me.Invoke("Login_CodeONLY", New Object() {sUsername, sPassword})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState, like the other state-less overloads.
        ''' </summary>
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String)
            Me.Login_CodeONLYAsync(sUsername, sPassword, Nothing)
        End Sub
        
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            ' This field is separate from Login_Code's, so completions of the two look-alike
            ' operations reach different handlers and raise different events.
            If (Me.Login_CodeONLYOperationCompleted Is Nothing) Then
                Me.Login_CodeONLYOperationCompleted = AddressOf Me.OnLogin_CodeONLYOperationCompleted
            End If
            ' Same two-element array as Login_Code; only the operation name and the callback
            ' differ.
            Me.InvokeAsync("Login_CodeONLY", New Object() {sUsername, sPassword}, Me.Login_CodeONLYOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin_CodeONLYOperationCompleted(ByVal arg As Object)
            ' Skips building event args when nothing subscribes to Login_CodeONLYCompleted.
            If (Not (Me.Login_CodeONLYCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, cancel flag and state are copied into the
                ' operation-specific args type in that order.
                RaiseEvent Login_CodeONLYCompleted(Me, New Login_CodeONLYCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Request_Type is an Integer and goes out as a numeric element after sCode and sData; the
        ''' reply is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/remote_checker__New_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function remote_checker__New_Secure(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer) As String
            ' The Integer is boxed into the Object array as the third entry, which must stay third
            ' to line up with the third parameter.
            Dim results() As Object = Me.Invoke("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer)
            ' Passes Nothing as userState to the four-argument overload.
            Me.remote_checker__New_SecureAsync(sCode, sData, Request_Type, Nothing)
        End Sub
        
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer, ByVal userState As Object)
            ' Lazily builds the callback once per instance, the same as every other asynchronous
            ' operation in this class.
            If (Me.remote_checker__New_SecureOperationCompleted Is Nothing) Then
                Me.remote_checker__New_SecureOperationCompleted = AddressOf Me.Onremote_checker__New_SecureOperationCompleted
            End If
            ' The argument array repeats the synchronous call's order; changing one without the
            ' other would send values under the wrong element names.
            Me.InvokeAsync("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type}, Me.remote_checker__New_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub Onremote_checker__New_SecureOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field so args are built only when a handler is attached.
            If (Not (Me.remote_checker__New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any error or cancellation reaches the handler inside the args rather than as an
                ' exception.
                RaiseEvent remote_checker__New_SecureCompleted(Me, New remote_checker__New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same sCode and sData strings as Call__Add_New but is a separate SOAP action,
        ''' so the service treats the two as different operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Call__Add_New_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New_Secure(ByVal sCode As String, ByVal sData As String) As String
            ' Two-element array in parameter order; the String reply is read from index 0.
            Dim results() As Object = Me.Invoke("Call__Add_New_Secure", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String)
            ' Passes Nothing as userState.
            Me.Call__Add_New_SecureAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Reuses the stored delegate after the first call, so repeated asynchronous adds do
            ' not allocate a new callback each time.
            If (Me.Call__Add_New_SecureOperationCompleted Is Nothing) Then
                Me.Call__Add_New_SecureOperationCompleted = AddressOf Me.OnCall__Add_New_SecureOperationCompleted
            End If
            ' Returns before the service answers; the reply arrives later through
            ' Call__Add_New_SecureCompleted.
            Me.InvokeAsync("Call__Add_New_Secure", New Object() {sCode, sData}, Me.Call__Add_New_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_New_SecureOperationCompleted(ByVal arg As Object)
            ' No subscribers means the result is discarded silently.
            If (Not (Me.Call__Add_New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the library's completion data in the operation-specific args type.
                RaiseEvent Call__Add_New_SecureCompleted(Me, New Call__Add_New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData is a byte array carried as base64 text; for example the bytes 1, 2 and 3 travel as
        ''' the element text AQID, and the service receives the decoded bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Call__Add_New_Secure__Float", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New_Secure__Float(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal sData() As Byte) As String
            ' The byte array is placed in the Object array as is and is encoded to base64 while
            ' the request is written.
            Dim results() As Object = Me.Invoke("Call__Add_New_Secure__Float", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_New_Secure__FloatAsync(ByVal sCode As String, ByVal sData() As Byte)
            ' Passes Nothing as userState.
            Me.Call__Add_New_Secure__FloatAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_New_Secure__FloatAsync(ByVal sCode As String, ByVal sData() As Byte, ByVal userState As Object)
            ' Separate delegate field from the string-based Call__Add_New_Secure, so each variant
            ' raises its own completed event.
            If (Me.Call__Add_New_Secure__FloatOperationCompleted Is Nothing) Then
                Me.Call__Add_New_Secure__FloatOperationCompleted = AddressOf Me.OnCall__Add_New_Secure__FloatOperationCompleted
            End If
            ' Same argument order as the synchronous call; the byte array is encoded when the
            ' request is sent.
            Me.InvokeAsync("Call__Add_New_Secure__Float", New Object() {sCode, sData}, Me.Call__Add_New_Secure__FloatOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_New_Secure__FloatOperationCompleted(ByVal arg As Object)
            ' Backing field of Call__Add_New__Secure__FloatCompleted; a null check avoids building
            ' args nobody reads.
            If (Not (Me.Call__Add_New_Secure__FloatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed along for the handler to inspect.
                RaiseEvent Call__Add_New_Secure__FloatCompleted(Me, New Call__Add_New_Secure__FloatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Plain string form of the add-call operation, with the same parameter names as
        ''' Call__Add_New_Secure but its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Call__Add_New", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' The reply string is read from index 0 of the results.
            Dim results() As Object = Me.Invoke("Call__Add_New", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            ' Passes Nothing as userState.
            Me.Call__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Creates the callback only once for this instance.
            If (Me.Call__Add_NewOperationCompleted Is Nothing) Then
                Me.Call__Add_NewOperationCompleted = AddressOf Me.OnCall__Add_NewOperationCompleted
            End If
            ' Starts the request and returns; completion arrives through
            ' OnCall__Add_NewOperationCompleted.
            Me.InvokeAsync("Call__Add_New", New Object() {sCode, sData}, Me.Call__Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_NewOperationCompleted(ByVal arg As Object)
            ' Builds args only when Call__Add_NewCompleted has handlers.
            If (Not (Me.Call__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the completion data on unchanged inside the operation-specific args.
                RaiseEvent Call__Add_NewCompleted(Me, New Call__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Quote counterpart of Call__Add_New, taking the same two strings and returning a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/CallQuote__Add_New", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallQuote__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' Operation name must equal the method name so Invoke finds the matching SOAP
            ' metadata.
            Dim results() As Object = Me.Invoke("CallQuote__Add_New", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            ' Passes Nothing as userState.
            Me.CallQuote__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' One delegate per instance, reused by every later asynchronous quote add.
            If (Me.CallQuote__Add_NewOperationCompleted Is Nothing) Then
                Me.CallQuote__Add_NewOperationCompleted = AddressOf Me.OnCallQuote__Add_NewOperationCompleted
            End If
            ' Array order matches the synchronous call exactly.
            Me.InvokeAsync("CallQuote__Add_New", New Object() {sCode, sData}, Me.CallQuote__Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnCallQuote__Add_NewOperationCompleted(ByVal arg As Object)
            ' No handler means the outcome is dropped.
            If (Not (Me.CallQuote__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Converts the library args into the quote-specific args type.
                RaiseEvent CallQuote__Add_NewCompleted(Me, New CallQuote__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Byte-array counterpart of CallQuote__Add_New; sData is sent as base64 text, in the same
        ''' way as Call__Add_New_Secure__Float.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/CallQuote__Add_New__Floater", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallQuote__Add_New__Floater(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal sData() As Byte) As String
            ' The raw bytes are passed as is and encoded while the request is written.
            Dim results() As Object = Me.Invoke("CallQuote__Add_New__Floater", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CallQuote__Add_New__FloaterAsync(ByVal sCode As String, ByVal sData() As Byte)
            ' Passes Nothing as userState.
            Me.CallQuote__Add_New__FloaterAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub CallQuote__Add_New__FloaterAsync(ByVal sCode As String, ByVal sData() As Byte, ByVal userState As Object)
            ' Separate delegate from the string quote operation, so the two raise different
            ' events.
            If (Me.CallQuote__Add_New__FloaterOperationCompleted Is Nothing) Then
                Me.CallQuote__Add_New__FloaterOperationCompleted = AddressOf Me.OnCallQuote__Add_New__FloaterOperationCompleted
            End If
            ' Returns at once; the reply comes through CallQuote__Add_New__FloaterCompleted.
            Me.InvokeAsync("CallQuote__Add_New__Floater", New Object() {sCode, sData}, Me.CallQuote__Add_New__FloaterOperationCompleted, userState)
        End Sub
        
        Private Sub OnCallQuote__Add_New__FloaterOperationCompleted(ByVal arg As Object)
            ' Skips building args when nothing listens.
            If (Not (Me.CallQuote__Add_New__FloaterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are carried in the args instead of being thrown.
                RaiseEvent CallQuote__Add_New__FloaterCompleted(Me, New CallQuote__Add_New__FloaterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the add operations above, this one returns a Long; oTotalOwed is a Double written
        ''' as decimal text, so 12.5 is sent as 12.5 and 40.0 as 40.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Cal__Add_IntoDB", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double) As Long
            ' The Double is boxed as the third entry and must stay third to match its parameter.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed})
            ' Converts the deserialized number to Long; a caller expecting a String, as from the
            ' other add operations, would break.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double)
            ' Passes Nothing as userState.
            Me.Cal__Add_IntoDBAsync(sCode, sData, oTotalOwed, Nothing)
        End Sub
        
        Public Overloads Sub Cal__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal userState As Object)
            ' Lazily creates the callback once per instance.
            If (Me.Cal__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBOperationCompleted = AddressOf Me.OnCal__Add_IntoDBOperationCompleted
            End If
            ' Same three values in the same order as the synchronous call.
            Me.InvokeAsync("Cal__Add_IntoDB", New Object() {sCode, sData, oTotalOwed}, Me.Cal__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnCal__Add_IntoDBOperationCompleted(ByVal arg As Object)
            ' Backing field check for Cal__Add_IntoDBCompleted.
            If (Not (Me.Cal__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Long result stays in the Results array inside the args.
                RaiseEvent Cal__Add_IntoDBCompleted(Me, New Cal__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends Cal__Add_IntoDB with lInvoice as a fourth, Long, element; its SOAP action
        ''' differs from Cal__Add_IntoDB by one trailing letter, so the two must not be confused
        ''' when edited.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Cal__Add_IntoDBb", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cal__Add_IntoDBb(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long) As Long
            ' Four entries: sCode, sData, oTotalOwed, lInvoice, in parameter order.
            Dim results() As Object = Me.Invoke("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice})
            ' Returns a Long, like Cal__Add_IntoDB.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long)
            ' Passes Nothing as userState.
            Me.Cal__Add_IntoDBbAsync(sCode, sData, oTotalOwed, lInvoice, Nothing)
        End Sub
        
        Public Overloads Sub Cal__Add_IntoDBbAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal userState As Object)
            ' Its own delegate field, distinct from Cal__Add_IntoDB's.
            If (Me.Cal__Add_IntoDBbOperationCompleted Is Nothing) Then
                Me.Cal__Add_IntoDBbOperationCompleted = AddressOf Me.OnCal__Add_IntoDBbOperationCompleted
            End If
            ' Keeps the four-value order of the synchronous call.
            Me.InvokeAsync("Cal__Add_IntoDBb", New Object() {sCode, sData, oTotalOwed, lInvoice}, Me.Cal__Add_IntoDBbOperationCompleted, userState)
        End Sub
        
        Private Sub OnCal__Add_IntoDBbOperationCompleted(ByVal arg As Object)
            ' Builds args only for attached handlers.
            If (Not (Me.Cal__Add_IntoDBbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion data is passed to Cal__Add_IntoDBbCompleted subscribers.
                RaiseEvent Cal__Add_IntoDBbCompleted(Me, New Cal__Add_IntoDBbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Widest add operation: five arguments ending with sAccount_Note as a string, returning a
        ''' Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Call__Add_IntoDB", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_IntoDB(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String) As Long
            ' Five entries in parameter order; the Double and Long are boxed into the Object
            ' array.
            Dim results() As Object = Me.Invoke("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note})
            ' The Long reply is read from index 0.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String)
            ' Passes Nothing as userState to the six-argument overload.
            Me.Call__Add_IntoDBAsync(sCode, sData, oTotalOwed, lInvoice, sAccount_Note, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_IntoDBAsync(ByVal sCode As String, ByVal sData As String, ByVal oTotalOwed As Double, ByVal lInvoice As Long, ByVal sAccount_Note As String, ByVal userState As Object)
            ' One delegate per instance, reused afterwards.
            If (Me.Call__Add_IntoDBOperationCompleted Is Nothing) Then
                Me.Call__Add_IntoDBOperationCompleted = AddressOf Me.OnCall__Add_IntoDBOperationCompleted
            End If
            ' The five values plus userState are handed to InvokeAsync; the order must match the
            ' synchronous call.
            Me.InvokeAsync("Call__Add_IntoDB", New Object() {sCode, sData, oTotalOwed, lInvoice, sAccount_Note}, Me.Call__Add_IntoDBOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_IntoDBOperationCompleted(ByVal arg As Object)
            ' No subscriber means the result is discarded.
            If (Not (Me.Call__Add_IntoDBCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Call__Add_IntoDBCompleted with the copied completion data.
                RaiseEvent Call__Add_IntoDBCompleted(Me, New Call__Add_IntoDBCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a Long Call_ID with the Who__ID and Notes strings, and returns a Boolean instead
        ''' of a string or number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Call__Add_Notes", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String) As Boolean
            ' Call_ID is boxed as the second entry, between sCode and Who__ID.
            Dim results() As Object = Me.Invoke("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes})
            ' A fault is thrown by Invoke, so a False here is the service's own answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String)
            ' Passes Nothing as userState.
            Me.Call__Add_NotesAsync(sCode, Call_ID, Who__ID, Notes, Nothing)
        End Sub
        
        Public Overloads Sub Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Who__ID As String, ByVal Notes As String, ByVal userState As Object)
            ' Lazily creates the callback once.
            If (Me.Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Call__Add_NotesOperationCompleted = AddressOf Me.OnCall__Add_NotesOperationCompleted
            End If
            ' Four values in the same order as the synchronous call.
            Me.InvokeAsync("Call__Add_Notes", New Object() {sCode, Call_ID, Who__ID, Notes}, Me.Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Add_NotesOperationCompleted(ByVal arg As Object)
            ' Args are built only when Call__Add_NotesCompleted has handlers.
            If (Not (Me.Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is carried in the Results array of the args.
                RaiseEvent Call__Add_NotesCompleted(Me, New Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean reply from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Complaint__Send_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Send_Secure(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String) As Boolean
            ' sLoc and sComplaint go out as plain string elements beside sCode; the wrapper
            ' element and SOATorbeRia name this operation.
            Dim results() As Object = Me.Invoke("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint})
            ' Converts element 0 of the reply to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String)
            ' Passes Nothing as userState.
            Me.Complaint__Send_SecureAsync(sCode, sLoc, sComplaint, Nothing)
        End Sub
        
        Public Overloads Sub Complaint__Send_SecureAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sComplaint As String, ByVal userState As Object)
            ' Separate delegate field for the complaint send operation.
            If (Me.Complaint__Send_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Send_SecureOperationCompleted = AddressOf Me.OnComplaint__Send_SecureOperationCompleted
            End If
            ' sCode, sLoc and sComplaint keep the synchronous order.
            Me.InvokeAsync("Complaint__Send_Secure", New Object() {sCode, sLoc, sComplaint}, Me.Complaint__Send_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnComplaint__Send_SecureOperationCompleted(ByVal arg As Object)
            ' No handler means the outcome is dropped.
            If (Not (Me.Complaint__Send_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled reach the handler inside the args.
                RaiseEvent Complaint__Send_SecureCompleted(Me, New Complaint__Send_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single sWhat string besides sCode and returns a String, unlike
        ''' Complaint__Send_Secure, which returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Complaint__Save_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Save_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two-element array in parameter order.
            Dim results() As Object = Me.Invoke("Complaint__Save_Secure", New Object() {sCode, sWhat})
            ' The String reply is read from index 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing as userState to the three-argument overload, which handles the
            ' callback and the asynchronous send.
            Me.Complaint__Save_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
    End Class
    
End Namespace
