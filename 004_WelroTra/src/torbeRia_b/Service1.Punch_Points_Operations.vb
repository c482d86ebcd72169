' A SOAP client proxy whose methods call remote operations. Each operation comes as a blocking
' function, a pair of fire-and-forget Async overloads and, for most operations, a private
' completion callback. A blocking call packs its arguments into an Object array, sends it through
' the inherited Invoke and casts the first returned element to the declared result type. An Async
' call creates its callback delegate on first use, caches it in a field and passes it to
' InvokeAsync. The callback later raises the matching Completed event only when handlers are
' attached, so a handler must be attached before the call or it misses the result.
Option Strict On
Option Explicit On


Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Invoke blocks until the reply arrives and throws when the server returns a SOAP
            ' fault. The string must equal the name of this method, because Invoke uses it to find
            ' the SoapDocumentMethod metadata on this class; renaming one without the other breaks
            ' the call. Array order must follow the parameter list: element 0 is sCode, 1 is
            ' dStart, 2 is dEnd.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd})
            ' Element 0 of the returned array is the deserialized return value. Option Strict On
            ' forces this explicit cast from Object, and a missing or nil result comes back as
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Passing Nothing as userState means a handler cannot tell overlapping calls apart and
            ' CancelAsync has no distinct state to target; use the four-argument overload when
            ' that matters.
            Me.Punch_Points__Load_v2Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The delegate is built only on the first async call and reused afterwards, so every
            ' later call of this operation shares the same callback instance.
            If (Me.Punch_Points__Load_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_v2OperationCompleted = AddressOf Me.OnPunch_Points__Load_v2OperationCompleted
            End If
            ' Returns at once; the reply, any error, or a cancellation reaches the cached delegate
            ' as InvokeCompletedEventArgs, which carries userState back unchanged.
            Me.InvokeAsync("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync posts completion through the async operation captured when the call started,
        ''' so handlers run in that caller's synchronization context, such as a UI thread.
        ''' </summary>
        Private Sub OnPunch_Points__Load_v2OperationCompleted(ByVal arg As Object)
            ' Punch_Points__Load_v2CompletedEvent is the backing delegate Visual Basic creates for
            ' the event, and Not applies to the whole Is test. With no handlers the reply,
            ' including any error, is dropped without notice.
            If (Not (Me.Punch_Points__Load_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded as they are, so handlers must check them
                ' before using the results.
                RaiseEvent Punch_Points__Load_v2Completed(Me, New Punch_Points__Load_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_Totals", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' The month and year go out as plain integers with no range check here; a value such
            ' as 13 for iMonth is sent as is and left to the server to handle. Element order is
            ' sCode, iMonth, iYear.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear})
            ' Same cast as the other string operations: a nil reply becomes Nothing instead of
            ' raising an error.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.Punch_Points__Load_TotalsAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' Lazy creation as in the other operations; this field serves only the totals-by-month
            ' operation.
            If (Me.Punch_Points__Load_TotalsOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_TotalsOperationCompleted = AddressOf Me.OnPunch_Points__Load_TotalsOperationCompleted
            End If
            ' The action name string decides which remote operation runs, since both date-range
            ' totals calls and the month totals call send a string first and share a result type.
            Me.InvokeAsync("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__Load_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_TotalsOperationCompleted(ByVal arg As Object)
            ' With no handler attached the completed reply is discarded.
            If (Not (Me.Punch_Points__Load_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_TotalsCompleted(Me, New Punch_Points__Load_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_Totals__By_date", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Same argument shape as Punch_Points__Load_v2, so only this name string and the
            ' attribute's action separate the two; copying a block between them without changing
            ' both sends the request to the wrong operation.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_Totals__By_dateAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.Punch_Points__Load_Totals__By_dateOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_dateOperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_dateOperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_dateOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_Totals__By_dateOperationCompleted(ByVal arg As Object)
            ' Tests for handlers through the event's backing delegate, as in the other callbacks.
            If (Not (Me.Punch_Points__Load_Totals__By_dateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_Totals__By_dateCompleted(Me, New Punch_Points__Load_Totals__By_dateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_Totals__By_date__v3", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date__v3(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' A third date-range variant with the same argument order sCode, dStart, dEnd; the
            ' Date values are serialized by the framework, not formatted here.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_Totals__By_date__v3Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_date__v3OperationCompleted
            End If
            ' The caller's userState goes through unchanged and comes back in the event args for
            ' matching replies to requests.
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_Totals__By_date__v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__Load_Totals__By_date__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_Totals__By_date__v3Completed(Me, New Punch_Points__Load_Totals__By_date__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Insert", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Insert(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String) As Long
            ' Five elements in order sCode, DT_Stamp, oPoints, sReason, sPer_ID. oPoints is a
            ' Single, so a value such as 2.5 goes out exactly while 0.1 is only held to about
            ' seven significant digits.
            Dim results() As Object = Me.Invoke("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID})
            ' The reply converts from Object to Long; a nil element becomes 0 under Visual Basic's
            ' Object conversion, so 0 can mean either a real zero or no value.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String)
            Me.Punch_Points__InsertAsync(sCode, DT_Stamp, oPoints, sReason, sPer_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String, ByVal userState As Object)
            If (Me.Punch_Points__InsertOperationCompleted Is Nothing) Then
                Me.Punch_Points__InsertOperationCompleted = AddressOf Me.OnPunch_Points__InsertOperationCompleted
            End If
            ' The Single points value is boxed into the Object array and serialized as a float.
            Me.InvokeAsync("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID}, Me.Punch_Points__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The insert's Long result reaches handlers only through these event args, not
                ' through any return value.
                RaiseEvent Punch_Points__InsertCompleted(Me, New Punch_Points__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load_Personnel_SEC_Ver_3", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_3(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' ER is ByRef: its current value goes out in the request as the third element, and the
            ' reply's output value comes back as the second returned element.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER})
            ' Element 1 holds the output for ER and element 0 the return value. ER is written only
            ' after Invoke succeeds, so if Invoke throws, the caller's ER keeps its old value.
            ER = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            ' In the async overloads ER is ByVal, so the caller's variable is never updated; the
            ' returned ER value reaches handlers only through the Completed event args.
            Me.Load_Personnel_SEC_Ver_3Async(sCode, POB, ER, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            If (Me.Load_Personnel_SEC_Ver_3OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_3OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_3OperationCompleted
            End If
            ' ER is sent as an input value only; its output comes back in the completion results
            ' alongside the return value.
            Me.InvokeAsync("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_3OperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad_Personnel_SEC_Ver_3OperationCompleted(ByVal arg As Object)
            If (Not (Me.Load_Personnel_SEC_Ver_3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results may hold both the return string and the ER output, in the same order the
                ' blocking call reads them.
                RaiseEvent Load_Personnel_SEC_Ver_3Completed(Me, New Load_Personnel_SEC_Ver_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load_Personnel_SEC_Ver_4", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_4(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' Same ByRef ER handling as Load_Personnel_SEC_Ver_3; only the action name differs.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER})
            ' ER is assigned before the return, matching element 1 of the reply.
            ER = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            Me.Load_Personnel_SEC_Ver_4Async(sCode, POB, ER, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            If (Me.Load_Personnel_SEC_Ver_4OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_4OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_4OperationCompleted
            End If
            ' ER goes out as a plain input, as in the other personnel async call.
            Me.InvokeAsync("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_4OperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad_Personnel_SEC_Ver_4OperationCompleted(ByVal arg As Object)
            If (Not (Me.Load_Personnel_SEC_Ver_4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the whole results array so a handler can reach both outputs.
                RaiseEvent Load_Personnel_SEC_Ver_4Completed(Me, New Load_Personnel_SEC_Ver_4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Closeout__Dispatch__Insert", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Closeout__Dispatch__Insert(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer) As Boolean
            ' Eight elements whose positions must match the operation's parameters: 0 sCode, 1
            ' sDispatched_By, 2 sLocation, 3 oLoc_ID as Single, 4 lCall_ID as 64-bit Long, 5
            ' iCall_Length, 6 sCall_Reason, 7 iCall_Reason__Type.
            Dim results() As Object = Me.Invoke("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type})
            ' A nil element converts to False under Visual Basic's Object-to-Boolean conversion,
            ' which reads the same as a real false reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer)
            ' Forwards all eight values in the same order with Nothing as userState.
            Me.Closeout__Dispatch__InsertAsync(sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer, ByVal userState As Object)
            If (Me.Closeout__Dispatch__InsertOperationCompleted Is Nothing) Then
                Me.Closeout__Dispatch__InsertOperationCompleted = AddressOf Me.OnCloseout__Dispatch__InsertOperationCompleted
            End If
            ' The argument array order must match the blocking call's, since both send the same
            ' operation.
            Me.InvokeAsync("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type}, Me.Closeout__Dispatch__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnCloseout__Dispatch__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Closeout__Dispatch__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Boolean outcome only through these event args.
                RaiseEvent Closeout__Dispatch__InsertCompleted(Me, New Closeout__Dispatch__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/pulsar_account__Signup", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup(ByVal sCode As String) As String
            ' Sends a single value; the reply's first element is returned as a string.
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String)
            ' With Nothing as userState, overlapping signup calls cannot be told apart when they
            ' complete.
            Me.pulsar_account__SignupAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate field is filled on first use and reused, as for the other operations.
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            ' The reply is delivered to the cached pulsar_account__SignupOperationCompleted
            ' delegate together with the caller's userState.
            Me.InvokeAsync("pulsar_account__Signup", New Object() {sCode}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
