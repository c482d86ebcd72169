' Client-side SOAP proxy that requests billing, location-total, technician-event and dispatch
' reports from a remote web service, plus an XML-serializable event log record and typed
' completion-argument classes. The operations share one pattern: a blocking function passes its
' arguments as an object array to Invoke under its own method name and casts the first result
' slot. A short Async overload forwards Nothing as userState, and the full Async overload binds a
' per-operation callback once and hands the same array to InvokeAsync. When the call finishes, a
' private handler wraps the InvokeCompletedEventArgs in a typed args object and raises the
' matching Completed event. Three dispatch operations also hand back an Er string, read from the
' second result slot.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_b

    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Starts the special billing breakdown request without blocking; the five arguments are
        ''' packed in the same order as the operation's parameter list, and userState travels with
        ''' the call so the subscriber can tell concurrent requests apart in the completed event.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal userState As Object)
            ' The callback delegate is created only on the first async call and then reused by
            ' every later call on this proxy instance, so one handler method serves all pending
            ' requests of this operation.
            If (Me.report__Billing_Breakdown__SpecialOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__SpecialOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__SpecialOperationCompleted
            End If
            ' The string must be the operation name exactly as the service expects it, and the
            ' array order must match the parameters; reordering the elements would send values
            ' under the wrong parameter elements rather than fail at compile time.
            Me.InvokeAsync("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType}, Me.report__Billing_Breakdown__SpecialOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Receives the raw completion from InvokeAsync, which posts it back through the
        ''' synchronization context captured when the call started, so UI subscribers run on their
        ''' own thread.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__SpecialOperationCompleted(ByVal arg As Object)
            ' With no subscriber attached, the completion is dropped here, including any error or
            ' cancellation, so a caller that forgets to subscribe never learns that the call
            ' failed.
            If (Not (Me.report__Billing_Breakdown__SpecialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied straight across; the typed args only
                ' expose Results through Result, which throws if Error is set or Cancelled is
                ' true.
                RaiseEvent report__Billing_Breakdown__SpecialCompleted(Me, New report__Billing_Breakdown__SpecialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The action and both namespaces must match the service contract; Literal with Wrapped
        ''' means the arguments go out as child elements inside one element named after the
        ''' operation, and the reply is unwrapped the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Special_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Billing_Breakdown__Special_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal Center_ID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Adds Center_ID as a sixth argument to the same five the non-v2 call takes, so the
            ' service receives an extra element for this version of the operation.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Special_v2", New Object() {sCode, dStart, dEnd, sLoc, iType, Center_ID})
            ' Slot 0 holds the deserialized return value; a value of any other type makes CType
            ' throw InvalidCastException here rather than return a wrong result.
            Return CType(results(0), Byte())
        End Function

        Public Overloads Sub report__Billing_Breakdown__Special_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal Center_ID As Long)
            ' Passing Nothing leaves the caller with no token to match in the completed event or
            ' to hand to CancelAsync, so use the userState overload when several requests may
            ' overlap.
            Me.report__Billing_Breakdown__Special_v2Async(sCode, dStart, dEnd, sLoc, iType, Center_ID, Nothing)
        End Sub

        ''' <summary>
        ''' Mirrors the blocking v2 call argument for argument; its result reaches the caller only
        ''' through report__Billing_Breakdown__Special_v2Completed, never as a return value.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__Special_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal Center_ID As Long, ByVal userState As Object)
            ' Same lazy binding as the other operations: set once per proxy instance, reused by
            ' every following v2 request.
            If (Me.report__Billing_Breakdown__Special_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__Special_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__Special_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown__Special_v2", New Object() {sCode, dStart, dEnd, sLoc, iType, Center_ID}, Me.report__Billing_Breakdown__Special_v2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Converts the framework's untyped completion into the v2 args type so subscribers can
        ''' read the byte array through a typed Result property.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__Special_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__Special_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__Special_v2Completed(Me, New report__Billing_Breakdown__Special_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same contract layout as the other operations: action and namespaces must match the
        ''' service, and arguments travel as wrapped literal elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Web", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Billing_Breakdown__Web(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Four arguments, in declared order; sLoc is passed through untouched, so any format
            ' rules for it belong to the service.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Fire-and-forget form without userState; the outcome reaches the caller only through
        ''' report__Billing_Breakdown__WebCompleted.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Billing_Breakdown__WebAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub

        ''' <summary>
        ''' Queues the request with the caller's userState, which comes back unchanged on the
        ''' completed event args for correlation.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__WebOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__WebOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__WebOperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__WebOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the web breakdown completed event only when a handler is attached; otherwise the
        ''' string result is discarded.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__WebOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__WebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__WebCompleted(Me, New report__Billing_Breakdown__WebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Web_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Billing_Breakdown__Web_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal Center_ID As Long) As String
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Web_v2", New Object() {sCode, dStart, dEnd, sLoc, Center_ID})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Forwards to the userState overload with Nothing, so this call cannot be told apart from
        ''' other pending v2 web calls in the event.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__Web_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal Center_ID As Long)
            Me.report__Billing_Breakdown__Web_v2Async(sCode, dStart, dEnd, sLoc, Center_ID, Nothing)
        End Sub

        ''' <summary>
        ''' Binds the shared v2 web callback on first use and then queues the five-argument request.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__Web_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal Center_ID As Long, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__Web_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__Web_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__Web_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown__Web_v2", New Object() {sCode, dStart, dEnd, sLoc, Center_ID}, Me.report__Billing_Breakdown__Web_v2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the raw results in the v2 web args type; slot 0 of Results holds the report
        ''' string.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__Web_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__Web_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__Web_v2Completed(Me, New report__Billing_Breakdown__Web_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_800_", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Billing_800_(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String) As String
            ' The service result is read from slot 0 and cast to String; the request carries
            ' exactly four elements.
            Dim results() As Object = Me.Invoke("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String)
            Me.report__Billing_800_Async(sCode, dStart, dEnd, s800, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy callback pattern; the four arguments keep the blocking function's order so the
        ''' service receives identical requests either way.
        ''' </summary>
        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String, ByVal userState As Object)
            If (Me.report__Billing_800_OperationCompleted Is Nothing) Then
                Me.report__Billing_800_OperationCompleted = AddressOf Me.Onreport__Billing_800_OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800}, Me.report__Billing_800_OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__Billing_800_Completed with the service's string result, or with the error
        ''' if the call failed.
        ''' </summary>
        Private Sub Onreport__Billing_800_OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_800_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_800_Completed(Me, New report__Billing_800_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Location__Totals", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Location__Totals(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            Dim results() As Object = Me.Invoke("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Location__TotalsAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub

        ''' <summary>
        ''' Queues the location totals request; the callback field is filled once and shared by all
        ''' later calls on this instance.
        ''' </summary>
        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Location__TotalsOperationCompleted Is Nothing) Then
                Me.report__Location__TotalsOperationCompleted = AddressOf Me.Onreport__Location__TotalsOperationCompleted
            End If
            Me.InvokeAsync("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Location__TotalsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards Results, Error, Cancelled and UserState unchanged into the location totals args
        ''' type.
        ''' </summary>
        Private Sub Onreport__Location__TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Location__TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Location__TotalsCompleted(Me, New report__Location__TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Events", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Tech_Events(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String) As String
            Dim results() As Object = Me.Invoke("report__Tech_Events", New Object() {sCode, dDate, sTechs})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String)
            Me.report__Tech_EventsAsync(sCode, dDate, sTechs, Nothing)
        End Sub

        ''' <summary>
        ''' Queues the three-argument technician events request with the caller's userState for
        ''' later correlation.
        ''' </summary>
        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String, ByVal userState As Object)
            If (Me.report__Tech_EventsOperationCompleted Is Nothing) Then
                Me.report__Tech_EventsOperationCompleted = AddressOf Me.Onreport__Tech_EventsOperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Events", New Object() {sCode, dDate, sTechs}, Me.report__Tech_EventsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Delivers the technician events result; when nothing is subscribed, the result and any
        ''' error are dropped.
        ''' </summary>
        Private Sub Onreport__Tech_EventsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_EventsCompleted(Me, New report__Tech_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Events_Collect_Call_Info", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Tech_Events_Collect_Call_Info(ByVal sCode As String, ByVal sCalls As String) As String
            Dim results() As Object = Me.Invoke("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String)
            Me.report__Tech_Events_Collect_Call_InfoAsync(sCode, sCalls, Nothing)
        End Sub

        ''' <summary>
        ''' Two-element argument array plus userState; the callback is bound on first use like the
        ''' others.
        ''' </summary>
        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String, ByVal userState As Object)
            If (Me.report__Tech_Events_Collect_Call_InfoOperationCompleted Is Nothing) Then
                Me.report__Tech_Events_Collect_Call_InfoOperationCompleted = AddressOf Me.Onreport__Tech_Events_Collect_Call_InfoOperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls}, Me.report__Tech_Events_Collect_Call_InfoOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Passes the completion for the call-info request to its typed args and raises the event
        ''' when handled.
        ''' </summary>
        Private Sub Onreport__Tech_Events_Collect_Call_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Events_Collect_Call_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Events_Collect_Call_InfoCompleted(Me, New report__Tech_Events_Collect_Call_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_DV", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Dispatch_DV(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByRef Er As String) As String
            ' Er is put in the array as the sixth element, so the request carries it like any
            ' other argument.
            Dim results() As Object = Me.Invoke("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er})
            ' Slot 1 holds the out value for Er and slot 0 the return value; for results of
            ' {"report", "no rows"} Er becomes "no rows" and the function returns "report". Er is
            ' assigned before the return cast, so it is already updated if that cast throws.
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Er is ByVal in the async path, so the service's updated Er never flows back into the
        ''' caller's variable; it is available only in the completion results.
        ''' </summary>
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String)
            Me.report__Dispatch_DVAsync(sCode, dStart, dEnd, sLoc, sPerLoc, Er, Nothing)
        End Sub

        ''' <summary>
        ''' Sends the same six-element array as the blocking call, including the current Er value,
        ''' with userState attached.
        ''' </summary>
        Public Overloads Sub report__Dispatch_DVAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal sPerLoc As String, ByVal Er As String, ByVal userState As Object)
            If (Me.report__Dispatch_DVOperationCompleted Is Nothing) Then
                Me.report__Dispatch_DVOperationCompleted = AddressOf Me.Onreport__Dispatch_DVOperationCompleted
            End If
            Me.InvokeAsync("report__Dispatch_DV", New Object() {sCode, dStart, dEnd, sLoc, sPerLoc, Er}, Me.report__Dispatch_DVOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Hands the full Results array, which includes the Er out value in slot 1, to the dispatch
        ''' args type.
        ''' </summary>
        Private Sub Onreport__Dispatch_DVOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_DVCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_DVCompleted(Me, New report__Dispatch_DVCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_Hourly", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Dispatch_Hourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Keeping Er first in the array matches the parameter order the serializer maps to
            ' request elements.
            Dim results() As Object = Me.Invoke("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' The updated Er comes from slot 1, the hourly report string from slot 0, as in
            ' report__Dispatch_DV.
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Er is taken by value, so its returned value does not reach the caller's variable through
        ''' this overload.
        ''' </summary>
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            Me.report__Dispatch_HourlyAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub

        ''' <summary>
        ''' Queues the five-element hourly request; the shared callback is bound only when first
        ''' needed.
        ''' </summary>
        Public Overloads Sub report__Dispatch_HourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.report__Dispatch_HourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_HourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_HourlyOperationCompleted
            End If
            Me.InvokeAsync("report__Dispatch_Hourly", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.report__Dispatch_HourlyOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the hourly completed event with all results, so a subscriber can reach both slot
        ''' 0 and Er's slot 1.
        ''' </summary>
        Private Sub Onreport__Dispatch_HourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_HourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_HourlyCompleted(Me, New report__Dispatch_HourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_CHourly", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Overloads Function report__Dispatch_CHourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean) As String
            ' Acc_Only goes last in the array, matching its position in the parameter list.
            Dim results() As Object = Me.Invoke("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only})
            ' As with the other dispatch calls, slot 1 updates Er and slot 0 is the report
            ' returned.
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Er is by value here, so only the completion event carries the service's Er.
        ''' </summary>
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean)
            Me.report__Dispatch_CHourlyAsync(Er, Data, sCode, Per_ID, Loc, Acc_Only, Nothing)
        End Sub

        ''' <summary>
        ''' Queues the six-element request with userState; the callback field is shared by every
        ''' CHourly call on this instance.
        ''' </summary>
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal Acc_Only As Boolean, ByVal userState As Object)
            If (Me.report__Dispatch_CHourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_CHourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_CHourlyOperationCompleted
            End If
            Me.InvokeAsync("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only}, Me.report__Dispatch_CHourlyOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the completion for the CHourly request and raises its event when a handler is
        ''' present.
        ''' </summary>
        Private Sub Onreport__Dispatch_CHourlyOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_CHourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_CHourlyCompleted(Me, New report__Dispatch_CHourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Re-exposes the base class's protected CancelAsync publicly; the pending call whose
        ''' userState matches is cancelled, and its completed event then arrives with Cancelled set,
        ''' so reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Returns True only when the URL's host is localhost, compared without case, and its port
        ''' is 1024 or above; host localhost on port 8080 gives True, while the same host on the
        ''' default HTTP port 80 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string return False before any parsing, so the Uri constructor
            ' below never sees them.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' A relative or malformed URL makes the Uri constructor throw UriFormatException,
            ' which propagates to the caller instead of giving False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Plain data holder for one event log entry; the XmlType namespace must match the service
    ''' schema so XmlSerializer maps the reply elements onto these properties by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wser.telsania.com/pulsar/actions/")> _
    Public Class strucEvent_Log
        Inherits Object

        ''' <summary>
        ''' Backing fields start at their type defaults: zero for the numbers, Date.MinValue for the
        ''' timestamp and Nothing for the strings, which is what the properties return when an
        ''' element is absent from the XML.
        ''' </summary>
        Private autoNumField As Long

        Private call_IDField As Long

        Private dT_StampField As Date

        Private tech_IDField As String

        Private actionField As Integer

        Private per_IDField As String

        Private msgField As String

        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor to create the instance before
        ''' filling the properties.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Each property is a plain get/set over its field with no validation, so any value the
        ''' service sends is stored as is.
        ''' </summary>
        Public Property AutoNum() As Long
            Get
                Return Me.autoNumField
            End Get
            Set(value As Long)
                Me.autoNumField = value
            End Set
        End Property

        Public Property Call_ID() As Long
            Get
                Return Me.call_IDField
            End Get
            Set(value As Long)
                Me.call_IDField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized as an xs:dateTime element by default, so the text from the service is parsed
        ''' into a Date during deserialization.
        ''' </summary>
        Public Property DT_Stamp() As Date
            Get
                Return Me.dT_StampField
            End Get
            Set(value As Date)
                Me.dT_StampField = value
            End Set
        End Property

        Public Property Tech_ID() As String
            Get
                Return Me.tech_IDField
            End Get
            Set(value As String)
                Me.tech_IDField = value
            End Set
        End Property

        ''' <summary>
        ''' Holds the raw Integer from the service; no range is checked here.
        ''' </summary>
        Public Property Action() As Integer
            Get
                Return Me.actionField
            End Get
            Set(value As Integer)
                Me.actionField = value
            End Set
        End Property

        Public Property Per_ID() As String
            Get
                Return Me.per_IDField
            End Get
            Set(value As String)
                Me.per_IDField = value
            End Set
        End Property

        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set(value As String)
                Me.msgField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed completion arguments carrying the service's string result for one async call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__DisputesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The whole Results array from the completion, kept as is; index 0 is the return value.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can construct it; base members receive the error,
        ''' cancellation flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading Result first calls RaiseExceptionIfNecessary, which throws a
        ''' TargetInvocationException wrapping Error when the call failed and an
        ''' InvalidOperationException when it was cancelled; only then is slot 0 cast to String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as the other string-result args: stored results array, with Result guarded by the
    ''' error and cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Stored__PartsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws instead of returning when the call failed or was cancelled; otherwise returns
        ''' slot 0 cast to String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion args; the Result property follows the same guard-then-cast order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Invoiced__PartsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' RaiseExceptionIfNecessary must run before the cast, since results may hold nothing
        ''' usable when Error is set.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion args whose result is binary: Result returns the byte array taken from slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SFA_Analysis__Page1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Guards first, then casts slot 0 to Byte(); a slot holding another type throws
        ''' InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Binary-result completion args with the same guard-then-cast Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__Digital_ReportCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns slot 0 as Byte() after the error and cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' String-result completion args; Result throws for failed or cancelled calls and otherwise
    ''' returns slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class report__MarketingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The cast to String happens only after RaiseExceptionIfNecessary, so a subscriber must
        ''' check Error or Cancelled, or catch the exception, before reading this.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
End Namespace
