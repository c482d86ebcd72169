' A SOAP client proxy: each remote operation is exposed as a blocking function, two asynchronous
' overloads and, for most operations here, a private completion handler. The blocking function
' calls Invoke, which serializes the arguments in order, sends the request, waits for the reply
' and returns an object array whose first element is the operation's return value. The
' asynchronous overloads call InvokeAsync with a per-operation callback delegate that is created
' once and cached in a field of the class. When the reply arrives, that callback wraps the
' InvokeCompletedEventArgs in an operation-specific event-args object and raises the matching
' Completed event. Callers therefore either read the return value directly or subscribe to the
' event before starting the asynchronous call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Document/literal wrapped style means the request body is one element named after the
        ''' operation in the given namespace, with each parameter as a child element named after the
        ''' Visual Basic parameter. Renaming a parameter here therefore changes the XML sent, not
        ''' just the code. The first string is sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/run_me_bitch", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function run_me_bitch() As String
            ' Invoke finds this method by the name string through reflection to read its SOAP
            ' attribute, so the string must match the function name exactly. New Object(-1) {} is
            ' an array with upper bound -1, which means zero elements, because the operation takes
            ' no arguments.
            Dim results() As Object = Me.Invoke("run_me_bitch", New Object(-1) {})
            ' Element 0 of the results array always holds the deserialized return value. CType
            ' throws an InvalidCastException if the reply held some other type.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The completed event then carries Nothing in UserState, so a
        ''' caller can't tell overlapping calls apart.
        ''' </summary>
        Public Overloads Sub run_me_bitchAsync()
            Me.run_me_bitchAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completed event and is also the key
        ''' CancelAsync uses to cancel this particular call.
        ''' </summary>
        Public Overloads Sub run_me_bitchAsync(ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call and reused afterwards, so
            ' repeated calls don't allocate a new callback each time.
            If (Me.run_me_bitchOperationCompleted Is Nothing) Then
                Me.run_me_bitchOperationCompleted = AddressOf Me.Onrun_me_bitchOperationCompleted
            End If
            ' Returns at once. Success, a SOAP fault or a cancellation all arrive later through
            ' the callback, not as an exception here.
            Me.InvokeAsync("run_me_bitch", New Object(-1) {}, Me.run_me_bitchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes. InvokeAsync always passes an InvokeCompletedEventArgs,
        ''' which makes the cast below valid.
        ''' </summary>
        Private Sub Onrun_me_bitchOperationCompleted(ByVal arg As Object)
            ' run_me_bitchCompletedEvent is the hidden delegate field Visual Basic creates for the
            ' event. Testing it skips building the event-args object when nobody has subscribed.
            If (Not (Me.run_me_bitchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are. A handler must
                ' check Error and Cancelled before reading the result, because Results is not
                ' meaningful after a failure.
                RaiseEvent run_me_bitchCompleted(Me, New run_me_bitchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the previous operation, this one has no parameters, so its request is an empty
        ''' wrapper element and only the return string carries data back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_account__Signup", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup() As String
            ' A fault from the server comes out of Invoke as an exception, so this line is the
            ' point where a failed call leaves the method.
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload: it is the same call with no state object attached.
        ''' </summary>
        Public Overloads Sub pulsar_account__SignupAsync()
            Me.pulsar_account__SignupAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate field, so completions of this operation never raise another
        ''' operation's event.
        ''' </summary>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal userState As Object)
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            Me.InvokeAsync("pulsar_account__Signup", New Object(-1) {}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached when the reply arrives, the result is dropped silently.
        ''' Subscribe before calling the Async method.
        ''' </summary>
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three strings become the elements sCode, sBox and sLocs in that order. The reply is
        ''' read back as a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar__Special_Accounts_Assign", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar__Special_Accounts_Assign(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String) As Boolean
            ' The array order must match the parameter order of the method, because Invoke pairs
            ' array entries with the method's parameters by position.
            Dim results() As Object = Me.Invoke("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs})
            ' The Boolean is unboxed from element 0. If the reply element holds text that isn't a
            ' valid XML boolean, deserialization fails inside Invoke before this line runs.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as userState, keeping the same argument
        ''' order.
        ''' </summary>
        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String)
            Me.pulsar__Special_Accounts_AssignAsync(sCode, sBox, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The arguments are captured into a new array when InvokeAsync is called. Changing the
        ''' caller's string variables afterwards does not change what is sent.
        ''' </summary>
        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.pulsar__Special_Accounts_AssignOperationCompleted Is Nothing) Then
                Me.pulsar__Special_Accounts_AssignOperationCompleted = AddressOf Me.Onpulsar__Special_Accounts_AssignOperationCompleted
            End If
            ' Same array layout as the blocking call. Keep both in step if a parameter is added.
            Me.InvokeAsync("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs}, Me.pulsar__Special_Accounts_AssignOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion handler for this operation. It follows the same null check and cast as
        ''' the others.
        ''' </summary>
        Private Sub Onpulsar__Special_Accounts_AssignOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar__Special_Accounts_AssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar__Special_Accounts_AssignCompleted(Me, New pulsar__Special_Accounts_AssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oLoc is a Single, so it is written as an XML float. Integer values above 2^24, for
        ''' example 16777217, can't be held exactly and would be sent rounded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_Get_Disputed", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_Get_Disputed(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' Single and Integer values are boxed into the array. No range check happens on this
            ' side, so iMonth of 0 or 13 is sent as it is and the server decides.
            Dim results() As Object = Me.Invoke("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear})
            ' The reply is one string. Any structure inside it is for the caller to parse.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. The handler receives the three arguments only if the
        ''' caller kept them elsewhere.
        ''' </summary>
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.pulsar_Get_DisputedAsync(oLoc, iMonth, iYear, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached delegate makes repeated polling calls cheap. Each call still opens its own
        ''' request.
        ''' </summary>
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.pulsar_Get_DisputedOperationCompleted Is Nothing) Then
                Me.pulsar_Get_DisputedOperationCompleted = AddressOf Me.Onpulsar_Get_DisputedOperationCompleted
            End If
            Me.InvokeAsync("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear}, Me.pulsar_Get_DisputedOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pulsar_Get_DisputedCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub Onpulsar_Get_DisputedOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_Get_DisputedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_Get_DisputedCompleted(Me, New pulsar_Get_DisputedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Date parameter is written as xsd:dateTime text by the XML serializer, so how its
        ''' time zone is sent depends on that serializer and the Date's Kind.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_LS_Scheduled_New", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date) As Boolean
            ' Four arguments go in declaration order: the Single location, two strings, then the
            ' scheduled Date.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. The four values are passed through unchanged.
        ''' </summary>
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date)
            Me.pulsar_LS_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, Nothing)
        End Sub
        
        ''' <summary>
        ''' Date is a value type, so oScheduled is boxed into the array. An unset Date means the
        ''' minimum date value, not a missing element.
        ''' </summary>
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal userState As Object)
            If (Me.pulsar_LS_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_NewOperationCompleted
            End If
            Me.InvokeAsync("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled}, Me.pulsar_LS_Scheduled_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the scheduling call. The Boolean result is reached through the typed
        ''' event args this handler creates.
        ''' </summary>
        Private Sub Onpulsar_LS_Scheduled_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS_Scheduled_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS_Scheduled_NewCompleted(Me, New pulsar_LS_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the location and a code and returns a string. The same pair of arguments is used
        ''' by pulsar_LS__Set_Notes and pulsar_LS_Scheduled_Get.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_LS__Set_Action", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Action(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Argument order is oLoc then sCode. Swapping them would not compile-check, because
            ' the array holds Object values.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Action", New Object() {oLoc, sCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS__Set_ActionAsync(oLoc, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field for this operation is separate from the others even where the
        ''' signatures match.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS__Set_ActionOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_ActionOperationCompleted = AddressOf Me.Onpulsar_LS__Set_ActionOperationCompleted
            End If
            Me.InvokeAsync("pulsar_LS__Set_Action", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_ActionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds pulsar_LS__Set_ActionCompletedEventArgs from the generic completion data.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_ActionOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_ActionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_ActionCompleted(Me, New pulsar_LS__Set_ActionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is a Long, so it is sent as a 64-bit XML long and the full Long range reaches the
        ''' server without truncation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_LS__Set_Tech", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Tech(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long) As String
            ' Order here is sCode, sTech, lID, which differs from the location-first operations
            ' above.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long)
            Me.pulsar_LS__Set_TechAsync(sCode, sTech, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' First use creates the delegate. Later calls reuse it.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.pulsar_LS__Set_TechOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_TechOperationCompleted = AddressOf Me.Onpulsar_LS__Set_TechOperationCompleted
            End If
            Me.InvokeAsync("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID}, Me.pulsar_LS__Set_TechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pulsar_LS__Set_TechCompleted only when it has subscribers.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_TechOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_TechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_TechCompleted(Me, New pulsar_LS__Set_TechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as pulsar_LS__Set_Tech: two strings and a 64-bit id, returning a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_LS__Set_Quote", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Quote(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long) As String
            ' sQuote travels as XML text. The serializer escapes markup characters in it, so the
            ' string needs no encoding beforehand.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long)
            Me.pulsar_LS__Set_QuoteAsync(sCode, sQuote, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Cached callback, then a non-blocking start of the request.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.pulsar_LS__Set_QuoteOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_QuoteOperationCompleted = AddressOf Me.Onpulsar_LS__Set_QuoteOperationCompleted
            End If
            Me.InvokeAsync("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID}, Me.pulsar_LS__Set_QuoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the quote operation. It follows the same pattern as the other
        ''' handlers.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_QuoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_QuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_QuoteCompleted(Me, New pulsar_LS__Set_QuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same location-and-code signature as pulsar_LS__Set_Action, but it is a different SOAP
        ''' action, so the two are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_LS__Set_Notes", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Notes(ByVal oLoc As Single, ByVal sCode As String) As String
            ' The operation name string picks both the SOAP action and the wrapper element.
            ' Copying this block for a new operation requires changing it.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Notes", New Object() {oLoc, sCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS__Set_NotesAsync(oLoc, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily sets up the completion delegate, then starts the request.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS__Set_NotesOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_NotesOperationCompleted = AddressOf Me.Onpulsar_LS__Set_NotesOperationCompleted
            End If
            Me.InvokeAsync("pulsar_LS__Set_Notes", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises pulsar_LS__Set_NotesCompleted when it has subscribers.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_NotesCompleted(Me, New pulsar_LS__Set_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads back data keyed by location and code as a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/pulsar_LS_Scheduled_Get", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_Get(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Blocks the calling thread until the reply or a timeout. Call it from a
            ' user-interface thread only with care, or use the Async form.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS_Scheduled_GetAsync(oLoc, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The handler is created once and stored for reuse.
        ''' </summary>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS_Scheduled_GetOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_GetOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_GetOperationCompleted
            End If
            Me.InvokeAsync("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode}, Me.pulsar_LS_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the result for pulsar_LS_Scheduled_GetCompleted subscribers.
        ''' </summary>
        Private Sub Onpulsar_LS_Scheduled_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS_Scheduled_GetCompleted(Me, New pulsar_LS_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no input and returns the server's Date, which lets the caller compare clocks
        ''' without relying on local time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/misc_ServerTime", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_ServerTime() As Date
            ' Empty argument array, as for the other parameterless operations.
            Dim results() As Object = Me.Invoke("misc_ServerTime", New Object(-1) {})
            ' The boxed Date is unboxed from element 0. The value is whatever the serializer
            ' parsed from the reply's xsd:dateTime text.
            Return CType(results(0),Date)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub misc_ServerTimeAsync()
            Me.misc_ServerTimeAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the time request without blocking. The Date arrives through
        ''' misc_ServerTimeCompleted.
        ''' </summary>
        Public Overloads Sub misc_ServerTimeAsync(ByVal userState As Object)
            If (Me.misc_ServerTimeOperationCompleted Is Nothing) Then
                Me.misc_ServerTimeOperationCompleted = AddressOf Me.Onmisc_ServerTimeOperationCompleted
            End If
            Me.InvokeAsync("misc_ServerTime", New Object(-1) {}, Me.misc_ServerTimeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the server-time request.
        ''' </summary>
        Private Sub Onmisc_ServerTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_ServerTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_ServerTimeCompleted(Me, New misc_ServerTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two strings and returns one string. misc_Makes_Load and times_Username share this
        ''' exact signature but are separate actions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/misc_Models_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Models_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' The argument order, sCode then sCodeID, must match the parameter order.
            Dim results() As Object = Me.Invoke("misc_Models_Load", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.misc_Models_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached, then the request starts asynchronously.
        ''' </summary>
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.misc_Models_LoadOperationCompleted Is Nothing) Then
                Me.misc_Models_LoadOperationCompleted = AddressOf Me.Onmisc_Models_LoadOperationCompleted
            End If
            Me.InvokeAsync("misc_Models_Load", New Object() {sCode, sCodeID}, Me.misc_Models_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises misc_Models_LoadCompleted when it has subscribers.
        ''' </summary>
        Private Sub Onmisc_Models_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Models_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_Models_LoadCompleted(Me, New misc_Models_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as misc_Models_Load. Only the action name and the returned content
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/misc_Makes_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Makes_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Invoke resolves the attribute through this name, so it must stay equal to the
            ' function name.
            Dim results() As Object = Me.Invoke("misc_Makes_Load", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.misc_Makes_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is built once, then the call starts.
        ''' </summary>
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.misc_Makes_LoadOperationCompleted Is Nothing) Then
                Me.misc_Makes_LoadOperationCompleted = AddressOf Me.Onmisc_Makes_LoadOperationCompleted
            End If
            Me.InvokeAsync("misc_Makes_Load", New Object() {sCode, sCodeID}, Me.misc_Makes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the makes request.
        ''' </summary>
        Private Sub Onmisc_Makes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Makes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_Makes_LoadCompleted(Me, New misc_Makes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sName is ByRef, so it is both sent with the request and overwritten from the reply. The
        ''' password is passed as a plain string argument in the SOAP body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Login_Check", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Check(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByRef sName As String) As String
            ' All four values, including the current sName, are serialized in order.
            Dim results() As Object = Me.Invoke("Login_Check", New Object() {sUser, sPassword, Local_Code, sName})
            ' Out values follow the return value in the results array: element 0 is the return
            ' value and element 1 is the first ByRef parameter. For example, results = {"OK",
            ' "Smith"} sets sName to "Smith".
            sName = CType(results(1),String)
            ' The return value is read after sName, but the order of these two lines doesn't
            ' matter because both come from the same array.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The asynchronous overloads take sName ByVal, so the caller's variable is never updated.
        ''' The returned name is available only through the completed event's arguments.
        ''' </summary>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String)
            Me.Login_CheckAsync(sUser, sPassword, Local_Code, sName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same four-element argument array as the blocking call, with the caller's state object
        ''' appended for the completion.
        ''' </summary>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String, ByVal userState As Object)
            If (Me.Login_CheckOperationCompleted Is Nothing) Then
                Me.Login_CheckOperationCompleted = AddressOf Me.OnLogin_CheckOperationCompleted
            End If
            Me.InvokeAsync("Login_Check", New Object() {sUser, sPassword, Local_Code, sName}, Me.Login_CheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds Login_CheckCompletedEventArgs from the full Results array, which holds both the
        ''' return value and the returned name.
        ''' </summary>
        Private Sub OnLogin_CheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.Login_CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Login_CheckCompleted(Me, New Login_CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one Integer and receives a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Version", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Version(ByVal iVer As Integer) As Boolean
            ' iVer is boxed into a one-element array, which Invoke sends as a single child
            ' element.
            Dim results() As Object = Me.Invoke("times_Version", New Object() {iVer})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer)
            Me.times_VersionAsync(iVer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate, then starts the request.
        ''' </summary>
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer, ByVal userState As Object)
            If (Me.times_VersionOperationCompleted Is Nothing) Then
                Me.times_VersionOperationCompleted = AddressOf Me.Ontimes_VersionOperationCompleted
            End If
            Me.InvokeAsync("times_Version", New Object() {iVer}, Me.times_VersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises times_VersionCompleted only when it has subscribers.
        ''' </summary>
        Private Sub Ontimes_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_VersionCompleted(Me, New times_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings in, one string out, using the same argument layout as misc_Models_Load.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/times_Username", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Username(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Blocking call. Faults surface as exceptions from Invoke.
            Dim results() As Object = Me.Invoke("times_Username", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_UsernameAsync(sCode, sCodeID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback referenced here receives this operation's completion, following the same
        ''' lazy-caching pattern as the others.
        ''' </summary>
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_UsernameOperationCompleted Is Nothing) Then
                Me.times_UsernameOperationCompleted = AddressOf Me.Ontimes_UsernameOperationCompleted
            End If
            Me.InvokeAsync("times_Username", New Object() {sCode, sCodeID}, Me.times_UsernameOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
