' Client proxy methods for thirteen report operations on a SOAP web service, each offered as a
' blocking call and as an event-based call. Every operation follows the same three steps. The
' synchronous function packs its arguments, in declaration order, into an object array. Invoke
' sends that array as a document/literal wrapped request and returns the reply values, of which
' the first is cast to the declared result, either a String or a Byte array. The asynchronous
' overloads create a per-operation completion delegate on first use and pass the same arguments to
' InvokeAsync, and a private handler then re-raises the outcome as a typed event. The delegate
' fields and events belong to the instance, so every call of one operation on the same proxy
' shares them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Literal use with Wrapped style means the request body is one element named after the
        ''' operation, with one child element per parameter in declaration order. Because the
        ''' parameter names become the child element names, renaming sCode, dStart, dEnd, sLoc or
        ''' oIgnore_PrvtDIDs changes the XML that the service receives. The first string is the
        ''' SOAPAction header value sent with each request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' The string passed to Invoke must equal this function's own name, because the base
            ' class uses it to look up the attribute and parameter metadata of this method. The
            ' array must list the arguments in the same order as the signature. A SOAP fault or
            ' transport failure surfaces here as an exception, and nothing in this method catches
            ' it.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            ' Element 0 of the results array holds the deserialized return value. If the reply
            ' carries no value, CType turns Nothing into a Nothing String instead of throwing, so
            ' callers should check for it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so the completion event's
        ''' UserState will be Nothing.
        ''' </summary>
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_BreakdownAsync(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request has been queued. The result arrives later through the
        ''' report__Billing_BreakdownCompleted event, on the context captured when the call started.
        ''' </summary>
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call and then reused, so
            ' repeated calls do not allocate a new callback each time.
            If (Me.report__Billing_BreakdownOperationCompleted Is Nothing) Then
                Me.report__Billing_BreakdownOperationCompleted = AddressOf Me.Onreport__Billing_BreakdownOperationCompleted
            End If
            ' userState is carried through unchanged to the completion event, which lets a handler
            ' match a result to the request that produced it when several are outstanding. The
            ' same value can also be passed to CancelAsync to cancel this particular call.
            Me.InvokeAsync("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_BreakdownOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this back once the asynchronous request finishes, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub Onreport__Billing_BreakdownOperationCompleted(ByVal arg As Object)
            ' report__Billing_BreakdownCompletedEvent is the backing field Visual Basic generates
            ' for the event. If it is Nothing, no handler is attached, and the result or any error
            ' is dropped without notice.
            If (Not (Me.report__Billing_BreakdownCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always passes an InvokeCompletedEventArgs to
                ' the callback it was given.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over, not just element 0. When the call
                ' failed, Error holds the exception and Results should not be read. When
                ' CancelAsync was used, Cancelled is True.
                RaiseEvent report__Billing_BreakdownCompleted(Me, New report__Billing_BreakdownCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five parameters as report__Billing_Breakdown but is sent under its own
        ''' SOAPAction and wrapper element name, so the service handles it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' The operation name must stay in step with the method name for the same metadata
            ' lookup. The argument order is identical to the first billing call.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the full overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_Breakdown_v2Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate and queueing steps as the first operation, but through this
        ''' operation's own delegate field and event. Completions therefore never cross between
        ''' operations.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            If (Me.report__Billing_Breakdown_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_Breakdown_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises report__Billing_Breakdown_v2Completed only when at least one handler is attached.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown_v2OperationCompleted(ByVal arg As Object)
            ' With no subscriber, the result is silently discarded, the same as for every other
            ' operation here.
            If (Not (Me.report__Billing_Breakdown_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown_v2Completed(Me, New report__Billing_Breakdown_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Center_ID after the five parameters shared with the earlier billing calls. Because
        ''' it is a Long, it is sent as a 64-bit integer element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v3(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long) As String
            ' Center_ID sits last in the array, matching its position in the signature. Swapping
            ' positions would pair values with the wrong wire elements.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v3", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The short overload forwards every argument, including Center_ID, and passes Nothing as
        ''' userState.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long)
            Me.report__Billing_Breakdown_v3Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the final parameter in the full overload, after Center_ID, so callers that
        ''' pass positional arguments must keep that order.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long, ByVal userState As Object)
            ' The v3 delegate field is created once per proxy instance and then shared by every
            ' later v3 asynchronous call.
            If (Me.report__Billing_Breakdown_v3OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v3OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v3OperationCompleted
            End If
            ' The argument array has to match the synchronous v3 call exactly. Otherwise the two
            ' paths would send different requests for the same operation.
            Me.InvokeAsync("report__Billing_Breakdown_v3", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID}, Me.report__Billing_Breakdown_v3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the v3 operation, which converts the generic completion data into
        ''' the v3 event-argument type.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown_v3Completed(Me, New report__Billing_Breakdown_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same signature as the v3 call, six parameters ending in Center_ID, but a
        ''' distinct SOAPAction and wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown_v4", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v4(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long) As String
            ' Sends the request synchronously and blocks the calling thread until the reply or a
            ' fault arrives.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v4", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full v4 overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v4Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long)
            Me.report__Billing_Breakdown_v4Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Only the method name, delegate field and event tie this overload to v4. Its parameter
        ''' list matches v3 exactly.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v4Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long, ByVal userState As Object)
            ' The delegate is assigned on first use. Later calls skip this step and reuse the
            ' existing delegate.
            If (Me.report__Billing_Breakdown_v4OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v4OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v4OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown_v4", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID}, Me.report__Billing_Breakdown_v4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When the v4 call completes, this raises report__Billing_Breakdown_v4Completed with the
        ''' call's results, error, cancel flag and userState.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown_v4OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown_v4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown_v4Completed(Me, New report__Billing_Breakdown_v4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return element is declared as base64Binary, so the XML serializer decodes the reply
        ''' text into bytes before Invoke returns. Unlike the billing calls above, this operation
        ''' takes only four parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Lon", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Lon(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Only sCode, dStart, dEnd and sLoc are sent. There is no oIgnore_PrvtDIDs flag and no
            ' Center_ID for this operation.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc})
            ' Element 0 is already a decoded Byte array, so CType only changes its static type and
            ' does not convert any data.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards the four arguments and passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Billing_Breakdown__LonAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the four-argument request and returns straight away. The decoded bytes arrive
        ''' later through the completion event.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            ' Creates this operation's completion delegate the first time, and reuses it on every
            ' later call.
            If (Me.report__Billing_Breakdown__LonOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__LonOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__LonOperationCompleted
            End If
            ' The asynchronous path sends the same four-element array as the synchronous call, so
            ' both produce identical requests.
            Me.InvokeAsync("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__LonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished call from the base class and passes its results, error, cancel
        ''' flag and userState to any handlers.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__LonOperationCompleted(ByVal arg As Object)
            ' Skips raising the event, and with it any error, when nothing is subscribed.
            If (Not (Me.report__Billing_Breakdown__LonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__LonCompleted(Me, New report__Billing_Breakdown__LonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the previous operation it returns base64-decoded bytes, but it adds iType. iType is
        ''' sent as a 32-bit integer, and the client does no range checking on it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Special", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Special(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' iType goes in fifth position, directly after sLoc, matching the signature.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType})
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards all five arguments and passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer)
            Me.report__Billing_Breakdown__SpecialAsync(sCode, dStart, dEnd, sLoc, iType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own delegate field and event, so outstanding calls of the previous operation
        ''' are not affected.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.report__Billing_Breakdown__SpecialOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__SpecialOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__SpecialOperationCompleted
            End If
            ' Queues the request with the same argument array as the synchronous call and returns
            ' immediately.
            Me.InvokeAsync("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType}, Me.report__Billing_Breakdown__SpecialOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises report__Billing_Breakdown__SpecialCompleted only if a handler is attached.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__SpecialOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__SpecialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__SpecialCompleted(Me, New report__Billing_Breakdown__SpecialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends the previous operation with a trailing Center_ID Long and still returns
        ''' base64-decoded bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Special_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Special_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal Center_ID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The array order, sCode through Center_ID, must match the six declared parameters.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Special_v2", New Object() {sCode, dStart, dEnd, sLoc, iType, Center_ID})
            ' The bytes come back already decoded from base64 by the serializer, as with the other
            ' byte-returning calls.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState so callers can omit it.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__Special_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal Center_ID As Long)
            Me.report__Billing_Breakdown__Special_v2Async(sCode, dStart, dEnd, sLoc, iType, Center_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Six report arguments come before userState, which is the last parameter.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__Special_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer, ByVal Center_ID As Long, ByVal userState As Object)
            ' The delegate is created the first time this overload runs and then reused.
            If (Me.report__Billing_Breakdown__Special_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__Special_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__Special_v2OperationCompleted
            End If
            ' Starts the asynchronous request. Any failure is reported through the event's Error
            ' property and is not thrown here.
            Me.InvokeAsync("report__Billing_Breakdown__Special_v2", New Object() {sCode, dStart, dEnd, sLoc, iType, Center_ID}, Me.report__Billing_Breakdown__Special_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for this operation, invoked by the base class once the request ends.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__Special_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__Special_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__Special_v2Completed(Me, New report__Billing_Breakdown__Special_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A four-parameter operation that returns a String, with the same parameters as the base64
        ''' operation above but a text result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Web", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Web(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Blocks until the service replies. A fault arrives as an exception that callers must
            ' handle.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the four arguments with a Nothing userState.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Billing_Breakdown__WebAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the request and returns. The String result is delivered later through the
        ''' completion event.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__WebAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            ' Creates the delegate on the first call and reuses it afterwards.
            If (Me.report__Billing_Breakdown__WebOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__WebOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__WebOperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown__Web", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__WebOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion data into this operation's event arguments and raises
        ''' the event.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__WebOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__WebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__WebCompleted(Me, New report__Billing_Breakdown__WebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Center_ID to the previous operation's four parameters. It has no oIgnore_PrvtDIDs
        ''' flag, unlike the billing v3 and v4 calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Web_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Web_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal Center_ID As Long) As String
            ' Center_ID is the fifth and last element, in step with the signature.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Web_v2", New Object() {sCode, dStart, dEnd, sLoc, Center_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__Web_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal Center_ID As Long)
            Me.report__Billing_Breakdown__Web_v2Async(sCode, dStart, dEnd, sLoc, Center_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate and InvokeAsync steps as the other operations, bound to this
        ''' operation's own field and event.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__Web_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal Center_ID As Long, ByVal userState As Object)
            ' The delegate is assigned only when it has not been created yet.
            If (Me.report__Billing_Breakdown__Web_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__Web_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__Web_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown__Web_v2", New Object() {sCode, dStart, dEnd, sLoc, Center_ID}, Me.report__Billing_Breakdown__Web_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises report__Billing_Breakdown__Web_v2Completed when a handler is attached, and
        ''' otherwise drops the outcome.
        ''' </summary>
        Private Sub Onreport__Billing_Breakdown__Web_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown__Web_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__Web_v2Completed(Me, New report__Billing_Breakdown__Web_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Replaces sLoc with s800. Because the Wrapped style uses parameter names as element
        ''' names, the wire element for this value is named s800.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_800_", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_800_(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String) As String
            ' The fourth element is s800, taking the position that sLoc has in the other
            ' four-argument calls.
            Dim results() As Object = Me.Invoke("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the four arguments with a Nothing userState.
        ''' </summary>
        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String)
            Me.report__Billing_800_Async(sCode, dStart, dEnd, s800, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the request and returns. The String result arrives through
        ''' report__Billing_800_Completed.
        ''' </summary>
        Public Overloads Sub report__Billing_800_Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal s800 As String, ByVal userState As Object)
            ' Creates the delegate on the first call only.
            If (Me.report__Billing_800_OperationCompleted Is Nothing) Then
                Me.report__Billing_800_OperationCompleted = AddressOf Me.Onreport__Billing_800_OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_800_", New Object() {sCode, dStart, dEnd, s800}, Me.report__Billing_800_OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for this operation. It is ignored when no handler is attached.
        ''' </summary>
        Private Sub Onreport__Billing_800_OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_800_CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_800_Completed(Me, New report__Billing_800_CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four parameters as the other four-argument String operations, sent under
        ''' a distinct SOAPAction and wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Location__Totals", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Location__Totals(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' Sends the four values in declaration order and waits for the reply.
            Dim results() As Object = Me.Invoke("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the arguments and passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Location__TotalsAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the request and returns immediately. The result is delivered through
        ''' report__Location__TotalsCompleted.
        ''' </summary>
        Public Overloads Sub report__Location__TotalsAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.report__Location__TotalsOperationCompleted Is Nothing) Then
                Me.report__Location__TotalsOperationCompleted = AddressOf Me.Onreport__Location__TotalsOperationCompleted
            End If
            Me.InvokeAsync("report__Location__Totals", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Location__TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Re-raises the completion as this operation's typed event, only when a subscriber exists.
        ''' </summary>
        Private Sub Onreport__Location__TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Location__TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Location__TotalsCompleted(Me, New report__Location__TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single dDate instead of a start and end pair, plus the string sTechs. dDate is
        ''' sent as a dateTime value, so its time of day is sent as well.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Events", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String) As String
            ' The three-element array must follow the order sCode, dDate, sTechs.
            Dim results() As Object = Me.Invoke("report__Tech_Events", New Object() {sCode, dDate, sTechs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the three arguments with a Nothing userState.
        ''' </summary>
        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String)
            Me.report__Tech_EventsAsync(sCode, dDate, sTechs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the three-argument request and returns straight away.
        ''' </summary>
        Public Overloads Sub report__Tech_EventsAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sTechs As String, ByVal userState As Object)
            ' Creates the delegate on the first call and reuses it afterwards.
            If (Me.report__Tech_EventsOperationCompleted Is Nothing) Then
                Me.report__Tech_EventsOperationCompleted = AddressOf Me.Onreport__Tech_EventsOperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Events", New Object() {sCode, dDate, sTechs}, Me.report__Tech_EventsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback that raises report__Tech_EventsCompleted when handlers are attached.
        ''' </summary>
        Private Sub Onreport__Tech_EventsOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_EventsCompleted(Me, New report__Tech_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The smallest call in the class, sending only sCode and sCalls. sCalls travels as a
        ''' single string element, and the client does not check its format.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Events_Collect_Call_Info", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Events_Collect_Call_Info(ByVal sCode As String, ByVal sCalls As String) As String
            ' Sends both strings in order and blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards both arguments with a Nothing userState.
        ''' </summary>
        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String)
            Me.report__Tech_Events_Collect_Call_InfoAsync(sCode, sCalls, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the two-argument request. The String result is delivered later through
        ''' report__Tech_Events_Collect_Call_InfoCompleted.
        ''' </summary>
        Public Overloads Sub report__Tech_Events_Collect_Call_InfoAsync(ByVal sCode As String, ByVal sCalls As String, ByVal userState As Object)
            ' Creates this last operation's delegate on first use, like every other operation in
            ' the class.
            If (Me.report__Tech_Events_Collect_Call_InfoOperationCompleted Is Nothing) Then
                Me.report__Tech_Events_Collect_Call_InfoOperationCompleted = AddressOf Me.Onreport__Tech_Events_Collect_Call_InfoOperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Events_Collect_Call_Info", New Object() {sCode, sCalls}, Me.report__Tech_Events_Collect_Call_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds this operation's event arguments from the completion data and raises its event.
        ''' </summary>
        Private Sub Onreport__Tech_Events_Collect_Call_InfoOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completed call's result and any error are discarded,
            ' the same as for the other twelve operations.
            If (Not (Me.report__Tech_Events_Collect_Call_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Events_Collect_Call_InfoCompleted(Me, New report__Tech_Events_Collect_Call_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
