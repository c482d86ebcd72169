' Exposes the remote report service's SOAP operations as methods of the reports client, each with
' a blocking function, two async overloads and a private completion handler. The blocking form
' puts its arguments into an object array in declared order and passes that array, with its own
' method name, to the base class Invoke. Invoke finds the method's SOAP attribute under that name,
' sends the request and returns the reply values. The async forms pass the same name and array to
' InvokeAsync with a callback delegate cached in a per-operation field, and that callback raises
' the operation's Completed event when a reply, fault or cancellation arrives.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Literal use with Wrapped parameters makes the request body one element named after the
        ''' operation, in the request namespace, with one child per parameter in declaration order.
        ''' The first argument is the SOATorbeRia header the server dispatches on, so it has to match
        ''' the service's action exactly. Every operation below repeats this layout and differs only
        ''' in names and parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Tech_Shift_v4", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v4(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal Timer_Reset As Boolean, ByVal New_Day_Mod As Integer) As String
            ' The string must stay equal to this function's name, because Invoke finds the SOAP
            ' attribute by looking the method up under that name; renaming one without the other
            ' fails at run time, not at compile time. The array must follow the parameter list,
            ' since values are matched to parameters by position. The call blocks the calling
            ' thread until the reply arrives or the request times out, and a server fault is
            ' thrown here as a SoapException.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v4", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids, First, Remaining, Timer_Reset, New_Day_Mod})
            ' Element 0 of the reply array holds the operation's return value, and CType turns it
            ' into the String result; an absent value comes back as Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call and returns without waiting for the reply; the report string arrives
        ''' only through the report__Tech_Shift_v4Completed event, never as a return value.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift_v4Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal Timer_Reset As Boolean, ByVal New_Day_Mod As Integer)
            ' Passing Nothing as userState means a handler cannot tell this call apart from
            ' another one started the same way.
            Me.report__Tech_Shift_v4Async(sCode, sLoc, dStart, iMod, Ignore_Voids, First, Remaining, Timer_Reset, New_Day_Mod, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completion event, so a caller running several
        ''' requests can match each result to its request; CancelAsync takes the same object to
        ''' cancel one pending call.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift_v4Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal Timer_Reset As Boolean, ByVal New_Day_Mod As Integer, ByVal userState As Object)
            ' The callback delegate is built on the first async call only and then kept in the
            ' field, so every later call reuses that one instance.
            If (Me.report__Tech_Shift_v4OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v4OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v4OperationCompleted
            End If
            ' Passing the synchronous method's name makes InvokeAsync read the same SOAP attribute
            ' as the blocking call. The base class runs the callback through the synchronization
            ' context that is current at this point, so in a Windows Forms or WPF program that
            ' starts the call on the UI thread, the Completed event is raised on that thread.
            Me.InvokeAsync("report__Tech_Shift_v4", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids, First, Remaining, Timer_Reset, New_Day_Mod}, Me.report__Tech_Shift_v4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs the base class built for this call; the parameter
        ''' is typed as Object because the method is the target of a SendOrPostCallback.
        ''' </summary>
        Private Sub Onreport__Tech_Shift_v4OperationCompleted(ByVal arg As Object)
            ' The ...CompletedEvent field is the backing store VB creates for the event, and it
            ' stays Nothing while no handler is attached. In that case the result, any error and
            ' the cancel flag are dropped with no notice, so subscribe before starting the call.
            If (Not (Me.report__Tech_Shift_v4CompletedEvent) Is Nothing) Then
                ' The cast happens only after a subscriber has been found, so nothing is unpacked
                ' when no one is listening.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the reply values, with the report string at element 0, and Error
                ' carries any fault or transport exception. Nothing is thrown on this path, so a
                ' handler should check Error and Cancelled before reading the result. Me is the
                ' sender, so one handler can serve several client instances.
                RaiseEvent report__Tech_Shift_v4Completed(Me, New report__Tech_Shift_v4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Run_Test declares no parameters and no return value, so the wrapped request element has
        ''' no children and the reply carries nothing to read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/Run_Test", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Run_Test()
            ' New Object(-1) {} is an empty array because -1 is its upper bound, which gives zero
            ' elements for zero parameters. The returned array is discarded, but a SOAP fault
            ' still surfaces here as an exception, and catching it is the caller's only way to
            ' learn of a failure.
            Me.Invoke("Run_Test", New Object(-1) {})
        End Sub
        
        Public Overloads Sub Run_TestAsync()
            ' With neither a userState nor a result, a Run_TestCompleted handler can learn only
            ' whether the call failed or was cancelled.
            Me.Run_TestAsync(Nothing)
        End Sub
        
        Public Overloads Sub Run_TestAsync(ByVal userState As Object)
            If (Me.Run_TestOperationCompleted Is Nothing) Then
                Me.Run_TestOperationCompleted = AddressOf Me.OnRun_TestOperationCompleted
            End If
            ' The argument array is empty, as in the blocking form, so the request body again
            ' holds only the wrapper element.
            Me.InvokeAsync("Run_Test", New Object(-1) {}, Me.Run_TestOperationCompleted, userState)
        End Sub
        
        Private Sub OnRun_TestOperationCompleted(ByVal arg As Object)
            If (Not (Me.Run_TestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no return value to carry, so the plain AsyncCompletedEventArgs is used
                ' instead of a type that holds Results; it still reports Error, Cancelled and
                ' UserState.
                RaiseEvent Run_TestCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike report__Tech_Shift_v4, this operation takes a second Date, dEnd, and none of the
        ''' counter or flag arguments; iMod is the only number sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Tech_Shift__Total", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift__Total(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer) As String
            ' Both Date values are written as xs:dateTime text whose form follows each value's
            ' Kind. Local adds the machine's offset, Utc adds Z and Unspecified adds neither, so
            ' the same clock time can reach the server as different instants.
            Dim results() As Object = Me.Invoke("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState; the totals string must be read later from the event
        ''' args because this Sub returns nothing.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer)
            Me.report__Tech_Shift__TotalAsync(sCode, sLoc, dStart, dEnd, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift__TotalOperationCompleted Is Nothing) Then
                Me.report__Tech_Shift__TotalOperationCompleted = AddressOf Me.Onreport__Tech_Shift__TotalOperationCompleted
            End If
            ' The five values go in the same order as in the blocking call. If a parameter is
            ' added to one form, both arrays and both async signatures have to change together.
            Me.InvokeAsync("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod}, Me.report__Tech_Shift__TotalOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift__TotalOperationCompleted(ByVal arg As Object)
            ' With no subscriber the totals result is discarded, so a caller that forgets the
            ' handler sees the call simply never finish.
            If (Not (Me.report__Tech_Shift__TotalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' report__Tech_Shift__TotalCompletedEventArgs receives the whole Results array, of
                ' which only element 0 holds data for this operation.
                RaiseEvent report__Tech_Shift__TotalCompleted(Me, New report__Tech_Shift__TotalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Carries the same counter and flag arguments as report__Tech_Shift_v4 but in a different
        ''' order: Timer_Reset comes before First and Remaining, and Ignore_Voids comes last. Under
        ''' Option Strict Off, Boolean and Integer convert silently into each other, so arguments
        ''' passed in the v4 order still compile and send the wrong values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Tech_Shift__Total_v2", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift__Total_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal Timer_Reset As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal New_Day_Mod As Integer, ByVal Ignore_Voids As Boolean) As String
            ' The array mirrors this function's own parameter order, not the v4 order, and the
            ' wrapped request reproduces that order element by element.
            Dim results() As Object = Me.Invoke("report__Tech_Shift__Total_v2", New Object() {sCode, sLoc, dStart, dEnd, iMod, Timer_Reset, First, Remaining, New_Day_Mod, Ignore_Voids})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The parameter order matches the blocking call exactly, with userState left out.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift__Total_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal Timer_Reset As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal New_Day_Mod As Integer, ByVal Ignore_Voids As Boolean)
            Me.report__Tech_Shift__Total_v2Async(sCode, sLoc, dStart, dEnd, iMod, Timer_Reset, First, Remaining, New_Day_Mod, Ignore_Voids, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift__Total_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal Timer_Reset As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal New_Day_Mod As Integer, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.report__Tech_Shift__Total_v2OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift__Total_v2OperationCompleted = AddressOf Me.Onreport__Tech_Shift__Total_v2OperationCompleted
            End If
            ' Values are matched to the blocking method's parameters by position, so reordering
            ' this array puts values under the wrong element names for async callers only.
            Me.InvokeAsync("report__Tech_Shift__Total_v2", New Object() {sCode, sLoc, dStart, dEnd, iMod, Timer_Reset, First, Remaining, New_Day_Mod, Ignore_Voids}, Me.report__Tech_Shift__Total_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift__Total_v2OperationCompleted(ByVal arg As Object)
            ' As in every handler here, an unsubscribed event silently swallows the outcome,
            ' including errors.
            If (Not (Me.report__Tech_Shift__Total_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failure and cancellation still raise the event; only the Error and Cancelled
                ' fields set them apart from a success.
                RaiseEvent report__Tech_Shift__Total_v2Completed(Me, New report__Tech_Shift__Total_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A shorter shift report that sends only sCode, sLoc, dStart and iMod, with no end date,
        ''' counters or flags.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__LS_Shift_v2", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__LS_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' The four values form the whole request; a Date with Kind Unspecified is sent with no
            ' offset, as with the other shift calls.
            Dim results() As Object = Me.Invoke("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            ' Like the other parameterless-state overloads, this one exists only so callers can
            ' omit userState.
            Me.report__LS_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__LS_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__LS_Shift_v2OperationCompleted = AddressOf Me.Onreport__LS_Shift_v2OperationCompleted
            End If
            ' Shares nothing with the v4 or totals calls except the base class; its delegate field
            ' and event are its own.
            Me.InvokeAsync("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__LS_Shift_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__LS_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__LS_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The LS result string reaches handlers through
                ' report__LS_Shift_v2CompletedEventArgs, built from the same Results array the
                ' blocking call reads.
                RaiseEvent report__LS_Shift_v2Completed(Me, New report__LS_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sPer is the only array parameter in this client. Wrapped literal serialization writes it
        ''' as one sPer element that holds one item element per entry, in array order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report_Dispatcher__Request", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report_Dispatcher__Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer) As String
            ' The client never uses Index to select from sPer; both are sent to the server as
            ' separate parameters.
            Dim results() As Object = Me.Invoke("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer)
            ' sPer is forwarded as the same array reference, not a copy.
            Me.report_Dispatcher__RequestAsync(sCode, sWhat, sPer, Index, Nothing)
        End Sub
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer, ByVal userState As Object)
            If (Me.report_Dispatcher__RequestOperationCompleted Is Nothing) Then
                Me.report_Dispatcher__RequestOperationCompleted = AddressOf Me.Onreport_Dispatcher__RequestOperationCompleted
            End If
            ' The array keeps its position as the third value, matching the blocking signature;
            ' moving it would pair a String array with an Integer parameter at run time.
            Me.InvokeAsync("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index}, Me.report_Dispatcher__RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport_Dispatcher__RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report_Dispatcher__RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler reads the dispatcher's string from
                ' report_Dispatcher__RequestCompletedEventArgs after checking Error.
                RaiseEvent report_Dispatcher__RequestCompleted(Me, New report_Dispatcher__RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The smallest of the Techc request calls, taking only sCode and sWhat. The _v2 forms add
        ''' h1 and h2, and the _v3 and _v4 forms add Public_only as well.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Techc_Request", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings in, one string out; any server-side fault arrives as an exception from
            ' Invoke rather than as a special return value.
            Dim results() As Object = Me.Invoke("report__Techc_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            ' No userState is passed, so a CancelAsync call cannot single this request out.
            Me.report__Techc_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Techc_RequestOperationCompleted Is Nothing) Then
                Me.report__Techc_RequestOperationCompleted = AddressOf Me.Onreport__Techc_RequestOperationCompleted
            End If
            ' The two-value array must stay in step with the blocking call if parameters are ever
            ' added.
            Me.InvokeAsync("report__Techc_Request", New Object() {sCode, sWhat}, Me.report__Techc_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each Techc variant has its own completion handler and event, so subscribing to
                ' one never delivers another variant's result.
                RaiseEvent report__Techc_RequestCompleted(Me, New report__Techc_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds h1 and h2 after sWhat; each is sent as its own element in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Techc_Request_v2", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            ' An h1 or h2 of Nothing is still placed in the array; how the server reads a missing
            ' value is up to the service.
            Dim results() As Object = Me.Invoke("report__Techc_Request_v2", New Object() {sCode, sWhat, h1, h2})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String)
            Me.report__Techc_Request_v2Async(sCode, sWhat, h1, h2, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal userState As Object)
            If (Me.report__Techc_Request_v2OperationCompleted Is Nothing) Then
                Me.report__Techc_Request_v2OperationCompleted = AddressOf Me.Onreport__Techc_Request_v2OperationCompleted
            End If
            ' Four strings share one type, so transposing h1 and h2 here would compile and still
            ' send them swapped.
            Me.InvokeAsync("report__Techc_Request_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v2Completed(Me, New report__Techc_Request_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Public_only after h2; the Boolean is written on the wire as the text true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Techc_Request_v3", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' The Boolean is boxed into the Object array together with the strings and is
            ' serialized by its declared parameter type.
            Dim results() As Object = Me.Invoke("report__Techc_Request_v3", New Object() {sCode, sWhat, h1, h2, Public_only})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean)
            Me.report__Techc_Request_v3Async(sCode, sWhat, h1, h2, Public_only, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean, ByVal userState As Object)
            If (Me.report__Techc_Request_v3OperationCompleted Is Nothing) Then
                Me.report__Techc_Request_v3OperationCompleted = AddressOf Me.Onreport__Techc_Request_v3OperationCompleted
            End If
            ' Same five values, in the same order as the blocking call.
            Me.InvokeAsync("report__Techc_Request_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v3Completed(Me, New report__Techc_Request_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has exactly the same signature as report__Techc_Request_v3; only the SOAP action and
        ''' element names differ, so swapping calls between the two compiles unchanged and selects a
        ''' different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Techc_Request_v4", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v4(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' The operation name here is what selects the action; copying a v3 line without
            ' changing this string would call the v3 method and its attribute.
            Dim results() As Object = Me.Invoke("report__Techc_Request_v4", New Object() {sCode, sWhat, h1, h2, Public_only})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request_v4Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean)
            Me.report__Techc_Request_v4Async(sCode, sWhat, h1, h2, Public_only, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request_v4Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean, ByVal userState As Object)
            If (Me.report__Techc_Request_v4OperationCompleted Is Nothing) Then
                Me.report__Techc_Request_v4OperationCompleted = AddressOf Me.Onreport__Techc_Request_v4OperationCompleted
            End If
            ' Callers switching from v3 to v4 must also move their handler to
            ' report__Techc_Request_v4Completed, because the events are separate.
            Me.InvokeAsync("report__Techc_Request_v4", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request_v4OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v4OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v4Completed(Me, New report__Techc_Request_v4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A detailed form of report__Techc_Request with the same two strings; it reaches a
        ''' distinct server operation through its own action URI.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Techc_Request__Detailed", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed(ByVal sCode As String, ByVal sWhat As String) As String
            ' The detailed result arrives as a single String like every other operation here, so
            ' any structure in it has to be parsed by the caller.
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__DetailedAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Techc_Request__DetailedAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__DetailedAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Techc_Request__DetailedOperationCompleted Is Nothing) Then
                Me.report__Techc_Request__DetailedOperationCompleted = AddressOf Me.Onreport__Techc_Request__DetailedOperationCompleted
            End If
            ' Uses its own delegate field, created on first use like the others.
            Me.InvokeAsync("report__Techc_Request__Detailed", New Object() {sCode, sWhat}, Me.report__Techc_Request__DetailedOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__DetailedOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__DetailedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__DetailedCompleted(Me, New report__Techc_Request__DetailedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pairs with report__Techc_Request_v2, taking the same four strings but calling a
        ''' different action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Techc_Request__Detailed_v2", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed_v2", New Object() {sCode, sWhat, h1, h2})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__Detailed_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String)
            Me.report__Techc_Request__Detailed_v2Async(sCode, sWhat, h1, h2, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__Detailed_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal userState As Object)
            If (Me.report__Techc_Request__Detailed_v2OperationCompleted Is Nothing) Then
                Me.report__Techc_Request__Detailed_v2OperationCompleted = AddressOf Me.Onreport__Techc_Request__Detailed_v2OperationCompleted
            End If
            ' The argument order sCode, sWhat, h1, h2 must match the blocking signature.
            Me.InvokeAsync("report__Techc_Request__Detailed_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request__Detailed_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__Detailed_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__Detailed_v2Completed(Me, New report__Techc_Request__Detailed_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five arguments as report__Techc_Request_v3 and _v4, and is told apart
        ''' from them only by its action and element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Techc_Request__Detailed_v3", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            Dim results() As Object = Me.Invoke("report__Techc_Request__Detailed_v3", New Object() {sCode, sWhat, h1, h2, Public_only})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Techc_Request__Detailed_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean)
            Me.report__Techc_Request__Detailed_v3Async(sCode, sWhat, h1, h2, Public_only, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_Request__Detailed_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean, ByVal userState As Object)
            If (Me.report__Techc_Request__Detailed_v3OperationCompleted Is Nothing) Then
                Me.report__Techc_Request__Detailed_v3OperationCompleted = AddressOf Me.Onreport__Techc_Request__Detailed_v3OperationCompleted
            End If
            ' Public_only keeps its last position, as in the blocking call.
            Me.InvokeAsync("report__Techc_Request__Detailed_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request__Detailed_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__Detailed_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__Detailed_v3Completed(Me, New report__Techc_Request__Detailed_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds sType as a third string after sCode and sWhat; like every string parameter here, it
        ''' is sent as the text of its own element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__CS_Request", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' The String result is returned as received; an empty or Nothing reply is passed to
            ' the caller unchanged.
            Dim results() As Object = Me.Invoke("report__CS_Request", New Object() {sCode, sWhat, sType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            ' Forwards with Nothing as userState, so results can only be told apart by the order
            ' in which the events arrive.
            Me.report__CS_RequestAsync(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_RequestOperationCompleted Is Nothing) Then
                Me.report__CS_RequestOperationCompleted = AddressOf Me.Onreport__CS_RequestOperationCompleted
            End If
            ' The three strings keep the blocking call's order; a reordering here would compile,
            ' since all three share one type.
            Me.InvokeAsync("report__CS_Request", New Object() {sCode, sWhat, sType}, Me.report__CS_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_RequestOperationCompleted(ByVal arg As Object)
            ' As everywhere in this client, the outcome is lost when no
            ' report__CS_RequestCompleted handler is attached.
            If (Not (Me.report__CS_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The last handler follows the same pattern: Results, Error, Cancelled and
                ' UserState are passed through untouched, and nothing is thrown.
                RaiseEvent report__CS_RequestCompleted(Me, New report__CS_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
