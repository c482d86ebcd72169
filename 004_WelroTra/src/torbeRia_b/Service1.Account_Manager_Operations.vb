' Lets callers run remote SOAP operations either blocking or in the background, through a client
' built on SoapHttpClientProtocol. Each blocking method packs its arguments, in declared order,
' into an object array for Invoke and casts element zero of the reply to its return type. The
' Async overloads come in pairs. The short form passes Nothing as user state to the long form,
' which stores a completion callback in a per-operation field on first use and hands it to
' InvokeAsync. When the call finishes, the base class calls that callback, which unwraps
' InvokeCompletedEventArgs and raises the operation's Completed event only when a handler is
' attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the signup operation. The base class calls it once for each
        ''' finished InvokeAsync request, on the context captured when the call started, and arg
        ''' carries the results, error, cancel flag and user state.
        ''' </summary>
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            ' Visual Basic keeps a hidden backing delegate for each event, and it is Nothing while
            ' no handler is subscribed, so the cast and the new args object are skipped when
            ' nobody is listening.
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException for any other argument type, so this method
                ' relies on receiving the args object that InvokeAsync builds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged, so handlers must check
                ' Error and Cancelled before they read any result from the args.
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Email_Submit", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub [Email_Submit](ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            ' Invoke looks up the proxy method by this name string, so the string must match the
            ' method name exactly. The SOAP action, namespaces and literal wrapped style come from
            ' the attribute above. The returned array is ignored because the operation has no
            ' result, and a SOAP fault surfaces here as a SoapException.
            Me.Invoke("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub [Email_SubmitAsync](ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            ' Passes Nothing as the user state, so a Completed handler cannot use state to tell
            ' apart overlapping calls started through this overload.
            Me.[Email_SubmitAsync](sCode, sTarget, sSubject, sBody, sFrom, Is_HTML, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub [Email_SubmitAsync](ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean, ByVal userState As Object)
            ' The delegate is created only on the first async call and reused after that, so
            ' repeated calls do not each allocate a new callback.
            If (Me.Email_SubmitOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the completion is raised by the same proxy
                ' that started the call.
                Me.Email_SubmitOperationCompleted = AddressOf Me.OnEmail_SubmitOperationCompleted
            End If
            ' Returns at once, and the call ends in OnEmail_SubmitOperationCompleted. The base
            ' class tracks pending calls by userState, so CancelAsync with the same object cancels
            ' the call, and reusing one non-null state object for two overlapping calls is
            ' rejected.
            Me.InvokeAsync("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML}, Me.Email_SubmitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Email_Submit. It is reached only through the delegate cached in
        ''' the field above.
        ''' </summary>
        Private Sub OnEmail_SubmitOperationCompleted(ByVal arg As Object)
            ' The check skips all work when no Email_SubmitCompleted handler is attached.
            If (Not (Me.Email_SubmitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses plain AsyncCompletedEventArgs because Email_Submit has no return value, so
                ' invokeArgs.Results is dropped and only the error, cancel flag and state reach
                ' the handler.
                RaiseEvent Email_SubmitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__Pull_Calls", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As String
            ' Invoke matches values to parameters by position, so this array must keep the
            ' method's parameter order. dStart and dEnd are sent as XML date-time text.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            ' results holds one slot per return value. With a single String result, index 0 is
            ' that result, and a fault throws before this line runs.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            ' Forwards with Nothing as the user state. Overlapping calls made this way share that
            ' state.
            Me.AccMgr__Pull_CallsAsync(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            ' Sets up the cached callback once, and every later AccMgr__Pull_CallsAsync call on
            ' this instance reuses it.
            If (Me.AccMgr__Pull_CallsOperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_CallsOperationCompleted = AddressOf Me.OnAccMgr__Pull_CallsOperationCompleted
            End If
            ' Sends the same six values in the same order as the blocking call. The completion
            ' arrives in OnAccMgr__Pull_CallsOperationCompleted.
            Me.InvokeAsync("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AccMgr__Pull_CallsCompleted. The String reply stays inside the Results array
        ''' until the args class reads it.
        ''' </summary>
        Private Sub OnAccMgr__Pull_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full Results array goes to the args object, so the handler, not this
                ' callback, reads the reply.
                RaiseEvent AccMgr__Pull_CallsCompleted(Me, New AccMgr__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__Pull_Calls__v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls__v2(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Takes the same inputs as AccMgr__Pull_Calls, but the reply is binary. The
            ' base64Binary attribute on the return value makes the serializer decode the base64
            ' text of the response element into bytes.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            ' The serializer already produced a Byte array, so the cast only fixes the static
            ' type. Every four base64 characters carry three bytes, so a 400-character element
            ' gives about 300 bytes.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            ' Forwards to the seven-argument overload with Nothing as the user state.
            Me.AccMgr__Pull_Calls__v2Async(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            ' Caches the v2 callback separately from the AccMgr__Pull_Calls one, so the two
            ' operations raise their own events.
            If (Me.AccMgr__Pull_Calls__v2OperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_Calls__v2OperationCompleted = AddressOf Me.OnAccMgr__Pull_Calls__v2OperationCompleted
            End If
            ' Uses the v2 operation name, which selects the binary-returning method when the reply
            ' is read.
            Me.InvokeAsync("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_Calls__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the v2 pull. It runs only when InvokeAsync finishes a call
        ''' started above.
        ''' </summary>
        Private Sub OnAccMgr__Pull_Calls__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Pull_Calls__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object receives the Results array that holds the decoded bytes.
                RaiseEvent AccMgr__Pull_Calls__v2Completed(Me, New AccMgr__Pull_Calls__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__Save_Call", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Save_Call(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As String
            ' lID travels as the third array element. For ID 42 the array is {sCode, sData, 42},
            ' and the server's String reply comes back in element 0.
            Dim results() As Object = Me.Invoke("AccMgr__Save_Call", New Object() {sCode, sData, lID})
            ' The reply string is returned as received, with no parsing on this side.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__Save_CallAsync(sCode, sData, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Save_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            ' Creates the Save_Call callback only when its field is still empty.
            If (Me.AccMgr__Save_CallOperationCompleted Is Nothing) Then
                Me.AccMgr__Save_CallOperationCompleted = AddressOf Me.OnAccMgr__Save_CallOperationCompleted
            End If
            ' Keeps the argument order of the blocking AccMgr__Save_Call, since the values are
            ' bound by position.
            Me.InvokeAsync("AccMgr__Save_Call", New Object() {sCode, sData, lID}, Me.AccMgr__Save_CallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the async save. It is reached only through the cached delegate.
        ''' </summary>
        Private Sub OnAccMgr__Save_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Save_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the results, error, cancel flag and state on to
                ' AccMgr__Save_CallCompleted handlers.
                RaiseEvent AccMgr__Save_CallCompleted(Me, New AccMgr__Save_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__Report__Del", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Del(ByVal sCode As String, ByVal sLocs As String) As String
            ' Sends only two values and returns the string reply unchanged.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__Report__DelAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__DelAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Sets up the delete-report callback once per instance.
            If (Me.AccMgr__Report__DelOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__DelOperationCompleted = AddressOf Me.OnAccMgr__Report__DelOperationCompleted
            End If
            ' The operation name string selects the matching proxy method, so it must stay equal
            ' to the method name.
            Me.InvokeAsync("AccMgr__Report__Del", New Object() {sCode, sLocs}, Me.AccMgr__Report__DelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for AccMgr__Report__DelAsync.
        ''' </summary>
        Private Sub OnAccMgr__Report__DelOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__DelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the string result from the args object after checking Error.
                RaiseEvent AccMgr__Report__DelCompleted(Me, New AccMgr__Report__DelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__Report__Del_yr", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Del_yr(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' Differs from AccMgr__Report__Del only by the Integer iYear, which is sent as the
            ' third array element.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__Report__Del_yrAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__Del_yrAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            ' Creates the yearly-report callback on first use.
            If (Me.AccMgr__Report__Del_yrOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__Del_yrOperationCompleted = AddressOf Me.OnAccMgr__Report__Del_yrOperationCompleted
            End If
            ' The array carries sCode, sLocs and iYear in that order, matching the blocking
            ' method.
            Me.InvokeAsync("AccMgr__Report__Del_yr", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__Del_yrOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the yearly report call.
        ''' </summary>
        Private Sub OnAccMgr__Report__Del_yrOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__Del_yrCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AccMgr__Report__Del_yrCompleted with the raw results and status.
                RaiseEvent AccMgr__Report__Del_yrCompleted(Me, New AccMgr__Report__Del_yrCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__Report__BadDebt", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__BadDebt(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer) As String
            ' Has the same three-argument shape as AccMgr__Report__Del_yr. The two differ only in
            ' the operation name and the SOAP action in the attribute.
            Dim results() As Object = Me.Invoke("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__Report__BadDebtAsync(sCode, sLocs, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__BadDebtAsync(ByVal sCode As String, ByVal sLocs As String, ByVal iYear As Integer, ByVal userState As Object)
            ' Caches this operation's own callback in its own field.
            If (Me.AccMgr__Report__BadDebtOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__BadDebtOperationCompleted = AddressOf Me.OnAccMgr__Report__BadDebtOperationCompleted
            End If
            ' Sends the same values as the blocking call, and the completion arrives in
            ' OnAccMgr__Report__BadDebtOperationCompleted.
            Me.InvokeAsync("AccMgr__Report__BadDebt", New Object() {sCode, sLocs, iYear}, Me.AccMgr__Report__BadDebtOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the bad debt report.
        ''' </summary>
        Private Sub OnAccMgr__Report__BadDebtOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__BadDebtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the results array and status to AccMgr__Report__BadDebtCompleted
                ' handlers.
                RaiseEvent AccMgr__Report__BadDebtCompleted(Me, New AccMgr__Report__BadDebtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__Report__Old", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Report__Old(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Takes a date range instead of a year. Both dates are sent as given, and nothing here
            ' checks that dStart comes before dEnd.
            Dim results() As Object = Me.Invoke("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__Report__OldAsync(sCode, sLocs, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__Report__OldAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' Sets up the AccMgr__Report__Old callback once per instance.
            If (Me.AccMgr__Report__OldOperationCompleted Is Nothing) Then
                Me.AccMgr__Report__OldOperationCompleted = AddressOf Me.OnAccMgr__Report__OldOperationCompleted
            End If
            ' Keeps the four values in the same order as the blocking AccMgr__Report__Old.
            Me.InvokeAsync("AccMgr__Report__Old", New Object() {sCode, sLocs, dStart, dEnd}, Me.AccMgr__Report__OldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for AccMgr__Report__OldAsync.
        ''' </summary>
        Private Sub OnAccMgr__Report__OldOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Report__OldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AccMgr__Report__OldCompleted with the status and results passed through
                ' unchanged.
                RaiseEvent AccMgr__Report__OldCompleted(Me, New AccMgr__Report__OldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__SubItems__Fetch", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Fetch(ByVal sCode As String, ByVal lCallID As Long) As String
            ' lCallID is a Long, so it is sent as a 64-bit integer. The String reply is returned
            ' untouched.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__SubItems__FetchAsync(sCode, lCallID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__FetchAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            ' Creates the sub-item fetch callback on first use.
            If (Me.AccMgr__SubItems__FetchOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__FetchOperationCompleted = AddressOf Me.OnAccMgr__SubItems__FetchOperationCompleted
            End If
            ' Sends the same two values as the blocking fetch.
            Me.InvokeAsync("AccMgr__SubItems__Fetch", New Object() {sCode, lCallID}, Me.AccMgr__SubItems__FetchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the sub-item fetch.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__FetchOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply stays in the Results array handed to the args object.
                RaiseEvent AccMgr__SubItems__FetchCompleted(Me, New AccMgr__SubItems__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__SubItems__Delete", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' Sends the code and a Long ID, and reads a Boolean reply.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Delete", New Object() {sCode, lID})
            ' The serializer has already read the reply element as a Boolean, so CType only
            ' unboxes it.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__SubItems__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Sets up the sub-item delete callback once per instance.
            If (Me.AccMgr__SubItems__DeleteOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__DeleteOperationCompleted = AddressOf Me.OnAccMgr__SubItems__DeleteOperationCompleted
            End If
            ' Argument order matches the blocking AccMgr__SubItems__Delete.
            Me.InvokeAsync("AccMgr__SubItems__Delete", New Object() {sCode, lID}, Me.AccMgr__SubItems__DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the sub-item delete.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Boolean reply through the args object, after checking Error and
                ' Cancelled.
                RaiseEvent AccMgr__SubItems__DeleteCompleted(Me, New AccMgr__SubItems__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__SubItems__Update", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Update(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Boolean
            ' Five values go out in this order: code, ID, title, description and the Double oOwe.
            ' The Boolean reply comes back in element 0.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe})
            ' Unboxes the deserialized Boolean from the single-element results array.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__SubItems__UpdateAsync(sCode, lID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__UpdateAsync(ByVal sCode As String, ByVal lID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            ' Creates the sub-item update callback only while its field is empty.
            If (Me.AccMgr__SubItems__UpdateOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__UpdateOperationCompleted = AddressOf Me.OnAccMgr__SubItems__UpdateOperationCompleted
            End If
            ' Sends the same five values in the same order as the blocking update.
            Me.InvokeAsync("AccMgr__SubItems__Update", New Object() {sCode, lID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the sub-item update.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AccMgr__SubItems__UpdateCompleted with the results and status passed
                ' through unchanged.
                RaiseEvent AccMgr__SubItems__UpdateCompleted(Me, New AccMgr__SubItems__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/AccMgr__SubItems__Insert", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__SubItems__Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double) As Long
            ' Unlike the update, this takes lCallID in the second slot and returns a Long, so the
            ' insert replies with a number rather than a flag.
            Dim results() As Object = Me.Invoke("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe})
            ' Unboxes the Long reply from element 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double)
            ' Forwards with Nothing as the user state.
            Me.AccMgr__SubItems__InsertAsync(sCode, lCallID, sTitle, sDesc, oOwe, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AccMgr__SubItems__InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal sTitle As String, ByVal sDesc As String, ByVal oOwe As Double, ByVal userState As Object)
            ' Caches the insert callback on first use.
            If (Me.AccMgr__SubItems__InsertOperationCompleted Is Nothing) Then
                Me.AccMgr__SubItems__InsertOperationCompleted = AddressOf Me.OnAccMgr__SubItems__InsertOperationCompleted
            End If
            ' Keeps the five values in the same order as the blocking insert.
            Me.InvokeAsync("AccMgr__SubItems__Insert", New Object() {sCode, lCallID, sTitle, sDesc, oOwe}, Me.AccMgr__SubItems__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the sub-item insert.
        ''' </summary>
        Private Sub OnAccMgr__SubItems__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__SubItems__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the Results array, which holds the Long reply, on to
                ' AccMgr__SubItems__InsertCompleted handlers.
                RaiseEvent AccMgr__SubItems__InsertCompleted(Me, New AccMgr__SubItems__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounting_Payroll__Load_Calls", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Load_Calls(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends sTech with a date range and, like AccMgr__Pull_Calls__v2, decodes a
            ' base64Binary reply into bytes.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End})
            ' Casts the already-decoded element 0 to a Byte array.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            ' Forwards with Nothing as the user state.
            Me.Accounting_Payroll__Load_CallsAsync(sCode, sTech, DT_Start, DT_End, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Load_CallsAsync(ByVal sCode As String, ByVal sTech As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            ' Sets up the payroll load callback once per instance.
            If (Me.Accounting_Payroll__Load_CallsOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_CallsOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_CallsOperationCompleted
            End If
            ' Sends the same four values in the same order as the blocking payroll load.
            Me.InvokeAsync("Accounting_Payroll__Load_Calls", New Object() {sCode, sTech, DT_Start, DT_End}, Me.Accounting_Payroll__Load_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the payroll load.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Load_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Load_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object receives the Results array that holds the decoded bytes.
                RaiseEvent Accounting_Payroll__Load_CallsCompleted(Me, New Accounting_Payroll__Load_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounting_Payroll__Load_Calls__By_Loc", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Load_Calls__By_Loc(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Has the same shape as Accounting_Payroll__Load_Calls, with sLoc in place of sTech,
            ' under its own operation name.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End})
            ' Casts the already-decoded element 0 to a Byte array.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date)
            ' Forwards to the five-argument overload with Nothing as the user state, so
            ' overlapping calls made this way cannot be told apart by state.
            Me.Accounting_Payroll__Load_Calls__By_LocAsync(sCode, sLoc, DT_Start, DT_End, Nothing)
        End Sub
        
    End Class
    
End Namespace
