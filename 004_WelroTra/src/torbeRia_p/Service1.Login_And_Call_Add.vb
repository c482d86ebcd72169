' Wraps a set of remote SOAP operations and exposes each one in three forms: a blocking function,
' a pair of asynchronous starters, and a private completion callback. The blocking function passes
' the operation name and a positional argument array to Invoke. Invoke finds the SOAP action and
' namespaces from the attribute on that same method, sends a document-literal wrapped request, and
' returns an object array whose first element is the operation's result. Each asynchronous starter
' creates its completion delegate once, keeps it in a per-operation field, and hands it to
' InvokeAsync together with the caller's state. When the response arrives, the matching callback
' repackages the base class's completion arguments into an operation-specific event argument and
' raises the operation's event, but only when a handler is attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Report_InfoAsync(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and cached in the field, so
            ' later Report_Info calls reuse it instead of allocating a new one each time.
            ' Completion behaves the same either way.
            If (Me.Report_InfoOperationCompleted Is Nothing) Then
                Me.Report_InfoOperationCompleted = AddressOf Me.OnReport_InfoOperationCompleted
            End If
            ' The four values are matched by position to the operation's parameters, so their
            ' order must follow the signature. userState comes back unchanged in the completion
            ' arguments, which lets a caller with several outstanding calls tell them apart, and
            ' it is also the key that CancelAsync accepts.
            Me.InvokeAsync("Report_Info", New Object() {sCode, sBody, sFile, sFile_Name}, Me.Report_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this when the asynchronous call ends, whether it succeeded, failed
        ''' or was cancelled. It passes arg as an InvokeCompletedEventArgs, which the cast below
        ''' relies on.
        ''' </summary>
        Private Sub OnReport_InfoOperationCompleted(ByVal arg As Object)
            ' Report_InfoCompletedEvent is the backing field of the Report_InfoCompleted event and
            ' holds its handlers. When it is Nothing, nobody is listening, and the results,
            ' including any error, are dropped without notice.
            If (Not (Me.Report_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed call does not throw here. The exception travels in Error next to
                ' Results, and the handler decides what to do with it, so a handler that ignores
                ' Error will miss failures.
                RaiseEvent Report_InfoCompleted(Me, New Report_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_This", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_This(ByVal sCode As String, ByVal sError As String, ByVal sWho As String) As Boolean
            ' Invoke blocks until the response arrives and throws on transport errors or SOAP
            ' faults. The name string must equal this method's name, because the base class uses
            ' it to find the method and read the SoapDocumentMethod attribute that supplies the
            ' action and namespaces.
            Dim results() As Object = Me.Invoke("Report_This", New Object() {sCode, sError, sWho})
            ' results(0) holds the deserialized return value. CType unboxes it to Boolean, so a
            ' response carrying true gives True to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_ThisAsync(ByVal sCode As String, ByVal sError As String, ByVal sWho As String)
            ' Passing Nothing as userState means the completion arguments carry no caller state,
            ' so overlapping Report_This calls started through this overload cannot be told apart
            ' in the handler.
            Me.Report_ThisAsync(sCode, sError, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_ThisAsync(ByVal sCode As String, ByVal sError As String, ByVal sWho As String, ByVal userState As Object)
            ' Same lazy caching as the other operations: the delegate to
            ' OnReport_ThisOperationCompleted is built once and reused for every later
            ' asynchronous Report_This call on this instance.
            If (Me.Report_ThisOperationCompleted Is Nothing) Then
                Me.Report_ThisOperationCompleted = AddressOf Me.OnReport_ThisOperationCompleted
            End If
            ' The argument order sCode, sError, sWho must match the synchronous Report_This, since
            ' both produce the same request through the same operation name.
            Me.InvokeAsync("Report_This", New Object() {sCode, sError, sWho}, Me.Report_ThisOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on completion of Report_ThisAsync. InvokeAsync posts it through the context
        ''' captured when the call started, so a UI caller normally gets the event on its own
        ''' thread.
        ''' </summary>
        Private Sub OnReport_ThisOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the Boolean result and any error from Report_This are
            ' discarded.
            If (Not (Me.Report_ThisCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer stays boxed inside Results. The typed event argument is what
                ' exposes it to handlers.
                RaiseEvent Report_ThisCompleted(Me, New Report_ThisCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Send_Alert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Send_Alert() As Boolean
            ' New Object(-1) {} sets an upper bound of -1, which gives a zero-length array, so the
            ' Send_Alert request element has no child parameters at all.
            Dim results() As Object = Me.Invoke("Send_Alert", New Object(-1) {})
            ' Even with no inputs, the response still carries one result element, read here from
            ' index 0 and unboxed to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Send_AlertAsync()
            ' Convenience overload that starts Send_Alert with no caller state.
            Me.Send_AlertAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Send_AlertAsync(ByVal userState As Object)
            ' The delegate is created only on the first asynchronous Send_Alert and then reused,
            ' so every call on this instance completes through the same
            ' OnSend_AlertOperationCompleted.
            If (Me.Send_AlertOperationCompleted Is Nothing) Then
                Me.Send_AlertOperationCompleted = AddressOf Me.OnSend_AlertOperationCompleted
            End If
            ' The empty array mirrors the synchronous form. Adding parameters to Send_Alert would
            ' mean changing both arrays the same way.
            Me.InvokeAsync("Send_Alert", New Object(-1) {}, Me.Send_AlertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The callback turns the base class's completion arguments into
        ''' Send_AlertCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnSend_AlertOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the outcome of Send_Alert, including a fault, is silently
            ' lost.
            If (Not (Me.Send_AlertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are passed through as received, so a handler should check
                ' them before reading any result.
                RaiseEvent Send_AlertCompleted(Me, New Send_AlertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_Issue", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Issue(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String) As Boolean
            ' Urgent goes into the array as a boxed Boolean and is written as an xs:boolean value,
            ' true or false. The other three values go out as strings in the order sCode,
            ' InRegards, Urgent, Body.
            Dim results() As Object = Me.Invoke("Report_Issue", New Object() {sCode, InRegards, Urgent, Body})
            ' The result arrives in the first slot and is unboxed to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_IssueAsync(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String)
            ' Delegates to the five-argument overload with Nothing as state, keeping the same
            ' argument order.
            Me.Report_IssueAsync(sCode, InRegards, Urgent, Body, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_IssueAsync(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String, ByVal userState As Object)
            ' The cached delegate field means only one delegate instance ever serves Report_Issue
            ' completions on this object.
            If (Me.Report_IssueOperationCompleted Is Nothing) Then
                Me.Report_IssueOperationCompleted = AddressOf Me.OnReport_IssueOperationCompleted
            End If
            ' Uses the same four-element array layout as the synchronous Report_Issue, so both
            ' paths send identical requests.
            Me.InvokeAsync("Report_Issue", New Object() {sCode, InRegards, Urgent, Body}, Me.Report_IssueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked once per finished Report_IssueAsync call, carrying that call's own userState.
        ''' </summary>
        Private Sub OnReport_IssueOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler subscribed, and the callback
            ' then does nothing.
            If (Not (Me.Report_IssueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array, error, cancel flag and state are all copied into
                ' Report_IssueCompletedEventArgs unchanged.
                RaiseEvent Report_IssueCompleted(Me, New Report_IssueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/DB__GetDate", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DB__GetDate(ByVal sCode As String) As String
            ' Sends a single string parameter. The array must still be built even for one value,
            ' because Invoke takes parameters only as an array.
            Dim results() As Object = Me.Invoke("DB__GetDate", New Object() {sCode})
            ' The first result element is converted to String. A missing or empty element comes
            ' back in whatever form the serializer produces, with no extra check here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String)
            ' Starts DB__GetDate without caller state.
            Me.DB__GetDateAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String, ByVal userState As Object)
            ' The completion delegate is created once and cached for all later asynchronous
            ' DB__GetDate calls.
            If (Me.DB__GetDateOperationCompleted Is Nothing) Then
                Me.DB__GetDateOperationCompleted = AddressOf Me.OnDB__GetDateOperationCompleted
            End If
            ' userState is passed straight through to InvokeAsync and returns later in the
            ' completion arguments.
            Me.InvokeAsync("DB__GetDate", New Object() {sCode}, Me.DB__GetDateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for DB__GetDateAsync, dispatched by the base class.
        ''' </summary>
        Private Sub OnDB__GetDateOperationCompleted(ByVal arg As Object)
            ' No subscribers means the returned string is discarded.
            If (Not (Me.DB__GetDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result remains inside Results for the typed argument to expose.
                RaiseEvent DB__GetDateCompleted(Me, New DB__GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__Check_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__Check_New(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String) As String
            ' dDate is written as an xs:dateTime value, and its Kind affects how the value is
            ' written: a Local value carries an offset, a Utc value ends in Z, and an Unspecified
            ' value has neither. The server therefore sees the value as the Date was built.
            Dim results() As Object = Me.Invoke("Changes__Check_New", New Object() {sCode, dDate, sLocs})
            ' The String result is taken from index 0 of the response array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String)
            ' Forwards with Nothing as userState, so the date and sLocs keep their positions.
            Me.Changes__Check_NewAsync(sCode, dDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The delegate to OnChanges__Check_NewOperationCompleted is cached on first use and
            ' reused afterwards.
            If (Me.Changes__Check_NewOperationCompleted Is Nothing) Then
                Me.Changes__Check_NewOperationCompleted = AddressOf Me.OnChanges__Check_NewOperationCompleted
            End If
            ' The three values keep the order sCode, dDate, sLocs, matching the synchronous call,
            ' because the operation's parameters are bound by position.
            Me.InvokeAsync("Changes__Check_New", New Object() {sCode, dDate, sLocs}, Me.Changes__Check_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a Changes__Check_NewAsync call completes, fails or is cancelled.
        ''' </summary>
        Private Sub OnChanges__Check_NewOperationCompleted(ByVal arg As Object)
            ' Completion is observable only through the event. Without a handler, nothing reports
            ' that the call finished.
            If (Not (Me.Changes__Check_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go unchanged into
                ' Changes__Check_NewCompletedEventArgs.
                RaiseEvent Changes__Check_NewCompleted(Me, New Changes__Check_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__GetNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew(ByVal sCode As String, ByVal sID As String) As String
            ' Two string parameters, sCode then sID, are sent for the Changes__GetNew operation.
            Dim results() As Object = Me.Invoke("Changes__GetNew", New Object() {sCode, sID})
            ' The first element of the response array is converted to String and returned.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Changes__GetNewAsync(ByVal sCode As String, ByVal sID As String)
            ' Starts Changes__GetNew with no state object.
            Me.Changes__GetNewAsync(sCode, sID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Changes__GetNewAsync(ByVal sCode As String, ByVal sID As String, ByVal userState As Object)
            ' The cached delegate is shared by every Changes__GetNewAsync call on this instance.
            If (Me.Changes__GetNewOperationCompleted Is Nothing) Then
                Me.Changes__GetNewOperationCompleted = AddressOf Me.OnChanges__GetNewOperationCompleted
            End If
            ' Each call passes its own userState, which is how concurrent completions can be
            ' matched to their requests.
            Me.InvokeAsync("Changes__GetNew", New Object() {sCode, sID}, Me.Changes__GetNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback that raises Changes__GetNewCompleted once the response or error is in.
        ''' </summary>
        Private Sub OnChanges__GetNewOperationCompleted(ByVal arg As Object)
            ' When nothing is subscribed, the response string is thrown away.
            If (Not (Me.Changes__GetNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' An error during the call reaches handlers through Error rather than being thrown
                ' here.
                RaiseEvent Changes__GetNewCompleted(Me, New Changes__GetNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__GetNew_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew_New(ByVal sCode As String, ByVal sID As String) As String
            ' Uses the same argument layout as Changes__GetNew but a separate operation name, so
            ' the attribute on this method selects a different SOAP action.
            Dim results() As Object = Me.Invoke("Changes__GetNew_New", New Object() {sCode, sID})
            ' The result is read from index 0 and converted to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Changes__GetNew_NewAsync(ByVal sCode As String, ByVal sID As String)
            ' Forwards to the state-taking overload with Nothing.
            Me.Changes__GetNew_NewAsync(sCode, sID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Changes__GetNew_NewAsync(ByVal sCode As String, ByVal sID As String, ByVal userState As Object)
            ' The delegate is created once per instance for this operation, in its own field
            ' separate from Changes__GetNew's.
            If (Me.Changes__GetNew_NewOperationCompleted Is Nothing) Then
                Me.Changes__GetNew_NewOperationCompleted = AddressOf Me.OnChanges__GetNew_NewOperationCompleted
            End If
            ' The name string must be exactly Changes__GetNew_New for the base class to find this
            ' method's attribute and send the right action.
            Me.InvokeAsync("Changes__GetNew_New", New Object() {sCode, sID}, Me.Changes__GetNew_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of Changes__GetNew_NewAsync.
        ''' </summary>
        Private Sub OnChanges__GetNew_NewOperationCompleted(ByVal arg As Object)
            ' No handler, no notification: the result is dropped.
            If (Not (Me.Changes__GetNew_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four completion values are forwarded unchanged to
                ' Changes__GetNew_NewCompletedEventArgs.
                RaiseEvent Changes__GetNew_NewCompleted(Me, New Changes__GetNew_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Login__Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login__Secure(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' sCodes and sPerInfo are ByRef, which makes them in-out parameters. Their current
            ' values are sent in the request, and their new values come back after the return
            ' value.
            Dim results() As Object = Me.Invoke("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' Out values follow the return value in the results array in parameter order: index 1
            ' is sCodes and index 2 is sPerInfo. Reordering the ByRef parameters in the signature
            ' would swap which value lands where.
            sCodes = CType(results(1),String)
            ' The second in-out value is written back before the return value is read, so both
            ' ByRef arguments are updated when the function returns normally.
            sPerInfo = CType(results(2),String)
            ' The return value always sits at index 0, ahead of the out values.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            ' The asynchronous form takes sCodes and sPerInfo ByVal, so it can send them but
            ' cannot write new values back into the caller's variables.
            Me.Login__SecureAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            ' The delegate to OnLogin__SecureOperationCompleted is created on first use and
            ' cached.
            If (Me.Login__SecureOperationCompleted Is Nothing) Then
                Me.Login__SecureOperationCompleted = AddressOf Me.OnLogin__SecureOperationCompleted
            End If
            ' The same four-value array as the blocking call is sent. The updated sCodes and
            ' sPerInfo arrive later in the Results array at indices 1 and 2 of the completion
            ' arguments.
            Me.InvokeAsync("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Login__SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Login__SecureAsync. It delivers the return string and both out
        ''' values together in Results.
        ''' </summary>
        Private Sub OnLogin__SecureOperationCompleted(ByVal arg As Object)
            ' Without a handler, the returned values and any login error are discarded.
            If (Not (Me.Login__SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full results array is passed on so the typed argument can expose all three
                ' returned values.
                RaiseEvent Login__SecureCompleted(Me, New Login__SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Login_Code", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Code(ByVal sUsername As String, ByVal sPassword As String) As String
            ' Sends sUsername and sPassword as the two parameters of Login_Code and blocks for the
            ' reply.
            Dim results() As Object = Me.Invoke("Login_Code", New Object() {sUsername, sPassword})
            ' The single String result is read from the first slot.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String)
            ' Starts Login_Code with no caller state.
            Me.Login_CodeAsync(sUsername, sPassword, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Login_CodeAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            ' The cached delegate serves every asynchronous Login_Code call on this instance.
            If (Me.Login_CodeOperationCompleted Is Nothing) Then
                Me.Login_CodeOperationCompleted = AddressOf Me.OnLogin_CodeOperationCompleted
            End If
            ' The argument order, user name then password, must match the synchronous form.
            Me.InvokeAsync("Login_Code", New Object() {sUsername, sPassword}, Me.Login_CodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised path for Login_CodeAsync completions.
        ''' </summary>
        Private Sub OnLogin_CodeOperationCompleted(ByVal arg As Object)
            ' The result is lost unless a handler is attached to Login_CodeCompleted.
            If (Not (Me.Login_CodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event argument receives Results, Error, Cancelled and UserState as
                ' given by the base class.
                RaiseEvent Login_CodeCompleted(Me, New Login_CodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Login_CodeONLY", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_CodeONLY(ByVal sUsername As String, ByVal sPassword As String) As String
            ' Same two inputs as Login_Code, but a different operation name, so a different SOAP
            ' action is sent.
            Dim results() As Object = Me.Invoke("Login_CodeONLY", New Object() {sUsername, sPassword})
            ' Returns the String found at index 0 of the response.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String)
            ' Forwards to the three-argument overload with Nothing as state.
            Me.Login_CodeONLYAsync(sUsername, sPassword, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Login_CodeONLYAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal userState As Object)
            ' The delegate for Login_CodeONLY completions is created only once and then reused.
            If (Me.Login_CodeONLYOperationCompleted Is Nothing) Then
                Me.Login_CodeONLYOperationCompleted = AddressOf Me.OnLogin_CodeONLYOperationCompleted
            End If
            ' The operation name string must match this method's name exactly, or Invoke cannot
            ' find the attribute.
            Me.InvokeAsync("Login_CodeONLY", New Object() {sUsername, sPassword}, Me.Login_CodeONLYOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Login_CodeONLYAsync.
        ''' </summary>
        Private Sub OnLogin_CodeONLYOperationCompleted(ByVal arg As Object)
            ' Nothing is raised if no one subscribed.
            If (Not (Me.Login_CodeONLYCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors surface to handlers through Error, not as exceptions from this callback.
                RaiseEvent Login_CodeONLYCompleted(Me, New Login_CodeONLYCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/remote_checker__New_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function remote_checker__New_Secure(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer) As String
            ' Request_Type is boxed as an Integer and written as an xs:int value. For example, 2
            ' is sent as the text 2 inside its element, after the sCode and sData strings.
            Dim results() As Object = Me.Invoke("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type})
            ' The String result comes from the first array element.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer)
            ' Starts the call with no caller state, keeping the three values in order.
            Me.remote_checker__New_SecureAsync(sCode, sData, Request_Type, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub remote_checker__New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal Request_Type As Integer, ByVal userState As Object)
            ' The completion delegate is cached on first use for all later calls of this
            ' operation.
            If (Me.remote_checker__New_SecureOperationCompleted Is Nothing) Then
                Me.remote_checker__New_SecureOperationCompleted = AddressOf Me.Onremote_checker__New_SecureOperationCompleted
            End If
            ' userState travels with the call and returns in the completion arguments.
            Me.InvokeAsync("remote_checker__New_Secure", New Object() {sCode, sData, Request_Type}, Me.remote_checker__New_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when remote_checker__New_SecureAsync finishes in any way.
        ''' </summary>
        Private Sub Onremote_checker__New_SecureOperationCompleted(ByVal arg As Object)
            ' Without a handler, the returned string and any fault are dropped.
            If (Not (Me.remote_checker__New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The base class's completion values are repackaged unchanged into the
                ' operation-specific event argument.
                RaiseEvent remote_checker__New_SecureCompleted(Me, New remote_checker__New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Call__Add_New_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New_Secure(ByVal sCode As String, ByVal sData As String) As String
            ' sCode and sData are both sent as plain strings, in that order.
            Dim results() As Object = Me.Invoke("Call__Add_New_Secure", New Object() {sCode, sData})
            ' The reply string is read from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with Nothing as the state object.
            Me.Call__Add_New_SecureAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Add_New_SecureAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate is created once and reused by every asynchronous Call__Add_New_Secure
            ' on this instance.
            If (Me.Call__Add_New_SecureOperationCompleted Is Nothing) Then
                Me.Call__Add_New_SecureOperationCompleted = AddressOf Me.OnCall__Add_New_SecureOperationCompleted
            End If
            ' Uses the same array layout as the blocking call, so either path produces the same
            ' request.
            Me.InvokeAsync("Call__Add_New_Secure", New Object() {sCode, sData}, Me.Call__Add_New_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback that raises Call__Add_New_SecureCompleted.
        ''' </summary>
        Private Sub OnCall__Add_New_SecureOperationCompleted(ByVal arg As Object)
            ' Results are discarded when no handler is attached.
            If (Not (Me.Call__Add_New_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure is reported through Error in the event argument and is not thrown
                ' here.
                RaiseEvent Call__Add_New_SecureCompleted(Me, New Call__Add_New_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Call__Add_New_Secure__Float", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New_Secure__Float(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal sData() As Byte) As String
            ' The XmlElement attribute on sData makes the byte array travel as base64 text, so
            ' three bytes 1, 2, 3 are sent as the four characters AQID. Larger arrays grow by
            ' about a third on the wire.
            Dim results() As Object = Me.Invoke("Call__Add_New_Secure__Float", New Object() {sCode, sData})
            ' Returns the String result from the first slot of the response array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Add_New_Secure__FloatAsync(ByVal sCode As String, ByVal sData() As Byte)
            ' Starts the call with sData passed as is and Nothing as userState.
            Me.Call__Add_New_Secure__FloatAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Add_New_Secure__FloatAsync(ByVal sCode As String, ByVal sData() As Byte, ByVal userState As Object)
            ' The cached delegate for this operation is created once and reused on later calls.
            If (Me.Call__Add_New_Secure__FloatOperationCompleted Is Nothing) Then
                Me.Call__Add_New_Secure__FloatOperationCompleted = AddressOf Me.OnCall__Add_New_Secure__FloatOperationCompleted
            End If
            ' The byte array is placed in the argument array as is and is base64-encoded only when
            ' the request is serialized.
            Me.InvokeAsync("Call__Add_New_Secure__Float", New Object() {sCode, sData}, Me.Call__Add_New_Secure__FloatOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when Call__Add_New_Secure__FloatAsync completes, fails or is cancelled.
        ''' </summary>
        Private Sub OnCall__Add_New_Secure__FloatOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the response is discarded.
            If (Not (Me.Call__Add_New_Secure__FloatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go unchanged into the typed event
                ' argument.
                RaiseEvent Call__Add_New_Secure__FloatCompleted(Me, New Call__Add_New_Secure__FloatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Call__Add_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' Sends sCode and sData as strings for the Call__Add_New operation and waits for the
            ' reply.
            Dim results() As Object = Me.Invoke("Call__Add_New", New Object() {sCode, sData})
            ' The String at index 0 is the operation's result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards to the overload that accepts userState, passing Nothing.
            Me.Call__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate is built once per instance and stored for later Call__Add_NewAsync
            ' calls.
            If (Me.Call__Add_NewOperationCompleted Is Nothing) Then
                Me.Call__Add_NewOperationCompleted = AddressOf Me.OnCall__Add_NewOperationCompleted
            End If
            ' userState comes back in the completion arguments, which lets concurrent
            ' Call__Add_New calls be told apart.
            Me.InvokeAsync("Call__Add_New", New Object() {sCode, sData}, Me.Call__Add_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Call__Add_NewAsync.
        ''' </summary>
        Private Sub OnCall__Add_NewOperationCompleted(ByVal arg As Object)
            ' When no one subscribed to Call__Add_NewCompleted, the call's outcome is dropped.
            If (Not (Me.Call__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event argument wraps the base class's completion values unchanged.
                RaiseEvent Call__Add_NewCompleted(Me, New Call__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CallQuote__Add_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallQuote__Add_New(ByVal sCode As String, ByVal sData As String) As String
            ' Same string pair as Call__Add_New, sent under the CallQuote__Add_New action taken
            ' from this method's attribute.
            Dim results() As Object = Me.Invoke("CallQuote__Add_New", New Object() {sCode, sData})
            ' Returns the first response element as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String)
            ' Starts CallQuote__Add_New with no caller state.
            Me.CallQuote__Add_NewAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CallQuote__Add_NewAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The completion delegate is cached after its first creation.
            If (Me.CallQuote__Add_NewOperationCompleted Is Nothing) Then
                Me.CallQuote__Add_NewOperationCompleted = AddressOf Me.OnCallQuote__Add_NewOperationCompleted
            End If
            ' The array order sCode, sData matches the synchronous form so both produce the same
            ' request.
            Me.InvokeAsync("CallQuote__Add_New", New Object() {sCode, sData}, Me.CallQuote__Add_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised path for CallQuote__Add_NewAsync completions.
        ''' </summary>
        Private Sub OnCallQuote__Add_NewOperationCompleted(ByVal arg As Object)
            ' Without a handler, the returned string and any error are discarded.
            If (Not (Me.CallQuote__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass unchanged into
                ' CallQuote__Add_NewCompletedEventArgs.
                RaiseEvent CallQuote__Add_NewCompleted(Me, New CallQuote__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CallQuote__Add_New__Floater", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CallQuote__Add_New__Floater(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal sData() As Byte) As String
            ' As with Call__Add_New_Secure__Float, sData is written as base64 text. An empty array
            ' gives an empty element, and each three bytes become four characters.
            Dim results() As Object = Me.Invoke("CallQuote__Add_New__Floater", New Object() {sCode, sData})
            ' The response's first element is converted to String and returned.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CallQuote__Add_New__FloaterAsync(ByVal sCode As String, ByVal sData() As Byte)
            ' Forwards to the overload that also takes userState, passing Nothing so the
            ' completion arguments carry no caller state.
            Me.CallQuote__Add_New__FloaterAsync(sCode, sData, Nothing)
        End Sub
        
    End Class
    
End Namespace
