' Client-side members that call report operations on a remote SOAP web service; most operations
' are offered both as a blocking function and as an event-based asynchronous pair. A blocking call
' packs its arguments into an Object array in signature order and hands them to the base class
' Invoke. Invoke serializes them as a document/literal wrapped request, sends it with the
' SOAPAction named in the method's attribute, and returns the deserialized response values. An
' asynchronous call caches a completion delegate in a per-operation field on first use, then
' starts InvokeAsync with that delegate and the caller's userState. When the base class posts the
' outcome back, a private handler wraps it in typed event arguments and raises the matching
' Completed event, but only if a handler is attached. Most results are strings; operations whose
' response is declared base64Binary return Byte arrays instead.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_b
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the operation and returns at once. The values are packed as sCode, sLoc, dStart,
        ''' iMod, and the base class pairs slots with parameters by position, so this order must not
        ''' drift. dStart is written as an xs:dateTime whose suffix follows its Kind. For example,
        ''' 08:00 marked Local on a machine at UTC+2 is sent with +02:00, while the same 08:00
        ''' marked Utc is sent with Z. Those two values mean instants two hours apart, and an
        ''' Unspecified value carries no offset at all.
        ''' </summary>
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call and kept in this
            ' field, so every later call of this operation on the same instance reuses that one
            ' delegate.
            If (Me.report__LS_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__LS_Shift_v2OperationCompleted = AddressOf Me.Onreport__LS_Shift_v2OperationCompleted
            End If
            ' Transport failures and SOAP faults do not throw here; they arrive later through the
            ' Error property of the completion arguments. The base class keeps a non-Nothing
            ' userState until the call ends. Starting a second call with the same object while the
            ' first is still pending throws ArgumentException, so pass a fresh object per
            ' concurrent call whenever completions must be told apart.
            Me.InvokeAsync("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__LS_Shift_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this when the request finishes, through the synchronization context
        ''' captured when the call started. In a UI application the Completed event therefore fires
        ''' on the thread that began the call.
        ''' </summary>
        Private Sub Onreport__LS_Shift_v2OperationCompleted(ByVal arg As Object)
            ' The event's implicit backing field is Nothing while no handler is attached. In that
            ' case the outcome, including any error or cancellation, is dropped without trace, so
            ' subscribe before starting the call.
            If (Not (Me.report__LS_Shift_v2CompletedEvent) Is Nothing) Then
                ' The outcome comes in boxed as Object; the cast restores access to Results,
                ' Error, Cancelled and UserState, and throws InvalidCastException if anything else
                ' is passed.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded unchanged, so Results is the raw response array
                ' whose element 0 holds the return value, and UserState is the very object the
                ' caller supplied.
                RaiseEvent report__LS_Shift_v2Completed(Me, New report__LS_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI goes out as the SOAPAction header, which the server uses to choose the
        ''' operation. Literal use with the wrapped style puts one element named after the operation
        ''' in the given namespace into the body. That element has one child per parameter, named
        ''' after the Visual Basic parameter. Renaming sCode, sWhat, sPer or Index therefore changes
        ''' the XML on the wire even though callers still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report_Dispatcher__Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report_Dispatcher__Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer) As String
            ' Invoke blocks the calling thread until the response arrives. The name string must
            ' equal this method's own name, because the base class looks the method up by that
            ' name to find its serialization metadata. sPer travels as a wrapper element holding
            ' one string child per item, in array order. A fault returned by the server surfaces
            ' here as SoapException.
            Dim results() As Object = Me.Invoke("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index})
            ' With no ByRef parameters, the results array holds only the return value: a response
            ' carrying "x" deserializes to the one-element array {"x"}. When the response has no
            ' value, the element is Nothing and the cast yields Nothing instead of throwing, so
            ' callers must test for it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. The base class does not track Nothing, so any
        ''' number of these calls may be pending at once, but their completions cannot be told apart
        ''' by UserState.
        ''' </summary>
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer)
            Me.report_Dispatcher__RequestAsync(sCode, sWhat, sPer, Index, Nothing)
        End Sub
        
        Public Overloads Sub report_Dispatcher__RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPer() As String, ByVal Index As Integer, ByVal userState As Object)
            ' The handler reference is created lazily once per instance and shared by every
            ' asynchronous call of this operation.
            If (Me.report_Dispatcher__RequestOperationCompleted Is Nothing) Then
                Me.report_Dispatcher__RequestOperationCompleted = AddressOf Me.Onreport_Dispatcher__RequestOperationCompleted
            End If
            ' This argument array must mirror the one in the blocking call above slot for slot.
            ' Adding or reordering a parameter means changing both arrays and both signatures
            ' together.
            Me.InvokeAsync("report_Dispatcher__Request", New Object() {sCode, sWhat, sPer, Index}, Me.report_Dispatcher__RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport_Dispatcher__RequestOperationCompleted(ByVal arg As Object)
            ' With no subscriber, this completion is discarded silently, whether it succeeded,
            ' failed or was cancelled.
            If (Not (Me.report_Dispatcher__RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report_Dispatcher__RequestCompleted(Me, New report_Dispatcher__RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation carries only two children in its request wrapper, named sCode and sWhat,
        ''' in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Before returning, the base class deserializes the response wrapper into this array,
            ' here a single string element.
            Dim results() As Object = Me.Invoke("report__Techc_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates with a Nothing state, so concurrent calls are allowed but indistinguishable in
        ''' the completion arguments.
        ''' </summary>
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Techc_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Techc_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Techc_RequestOperationCompleted Is Nothing) Then
                Me.report__Techc_RequestOperationCompleted = AddressOf Me.Onreport__Techc_RequestOperationCompleted
            End If
            ' The request is queued and this method returns. The userState travels with the call
            ' and is handed back unchanged when the completion is raised.
            Me.InvokeAsync("report__Techc_Request", New Object() {sCode, sWhat}, Me.report__Techc_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_RequestCompleted(Me, New report__Techc_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' h1 and h2 are sent as plain strings with no client-side check. Any format they need is
        ''' up to the server, and an empty string goes out as an empty element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            ' Same blocking path as the two-argument operation, with h1 and h2 appended as the
            ' third and fourth slots.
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
            ' The base class maps the array slots to parameters by position, so swapping h1 and h2
            ' here would silently swap them on the wire.
            Me.InvokeAsync("report__Techc_Request_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v2Completed(Me, New report__Techc_Request_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Public_only is serialized as xs:boolean, so True is sent as the text true and False as
        ''' false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' The Boolean is boxed into the Object array; the serializer reads its type from the
            ' method signature, not from the boxed value.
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
            ' The five-value array follows the order of the blocking call, with Public_only last.
            Me.InvokeAsync("report__Techc_Request_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v3OperationCompleted(ByVal arg As Object)
            ' As with every handler here, an unsubscribed event means the result is lost, so
            ' attach the handler before calling the Async method.
            If (Not (Me.report__Techc_Request_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v3Completed(Me, New report__Techc_Request_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five parameters as the v3 operation but carries its own SOAPAction and
        ''' wrapper element, so the server routes it separately. The choice between them lies only
        ''' in which method is called, not in any argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request_v4", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request_v4(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' Blocks until the reply arrives and returns the single string it carries.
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
            ' The userState passed here is the only thing that links a completion back to this
            ' particular call.
            Me.InvokeAsync("report__Techc_Request_v4", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request_v4OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request_v4OperationCompleted(ByVal arg As Object)
            ' Reached through the delegate cached in the field above, never directly by callers.
            If (Not (Me.report__Techc_Request_v4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request_v4Completed(Me, New report__Techc_Request_v4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-parameter shape as the plain tech request, but sent under a different action,
        ''' so the server treats it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request__Detailed", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed(ByVal sCode As String, ByVal sWhat As String) As String
            ' The reply is read from element 0 and cast to String; an empty reply comes back as
            ' Nothing.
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
            ' Returns immediately; the response, or any error, reaches subscribers only through
            ' the Completed event.
            Me.InvokeAsync("report__Techc_Request__Detailed", New Object() {sCode, sWhat}, Me.report__Techc_Request__DetailedOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__DetailedOperationCompleted(ByVal arg As Object)
            ' A missing subscriber suppresses the event, and the outcome cannot be recovered
            ' afterwards.
            If (Not (Me.report__Techc_Request__DetailedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__DetailedCompleted(Me, New report__Techc_Request__DetailedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds h1 and h2 after sCode and sWhat, following the same wire layout as the other
        ''' four-string operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request__Detailed_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v2(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String) As String
            ' The array order sCode, sWhat, h1, h2 must stay aligned with the parameter list for
            ' the serializer to name the children correctly.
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
            ' Only the first call creates the handler reference; every later call reuses it.
            Me.InvokeAsync("report__Techc_Request__Detailed_v2", New Object() {sCode, sWhat, h1, h2}, Me.report__Techc_Request__Detailed_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Techc_Request__Detailed_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__Detailed_v2Completed(Me, New report__Techc_Request__Detailed_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Public_only as a fifth, Boolean, child after the four strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Techc_Request__Detailed_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Techc_Request__Detailed_v3(ByVal sCode As String, ByVal sWhat As String, ByVal h1 As String, ByVal h2 As String, ByVal Public_only As Boolean) As String
            ' A fault from the server throws out of this call instead of returning a value.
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
            ' Concurrent calls sharing one non-Nothing userState are rejected by the base class
            ' with ArgumentException.
            Me.InvokeAsync("report__Techc_Request__Detailed_v3", New Object() {sCode, sWhat, h1, h2, Public_only}, Me.report__Techc_Request__Detailed_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Techc_Request__Detailed_v3OperationCompleted(ByVal arg As Object)
            ' Completion args are created only when a handler exists, so no allocation happens
            ' when nobody listens.
            If (Not (Me.report__Techc_Request__Detailed_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Techc_Request__Detailed_v3Completed(Me, New report__Techc_Request__Detailed_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string parameters, with sType appended after sCode and sWhat; the response is a
        ''' string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' Invoke serializes the three strings in array order and waits for the reply.
            Dim results() As Object = Me.Invoke("report__CS_Request", New Object() {sCode, sWhat, sType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            Me.report__CS_RequestAsync(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_RequestOperationCompleted Is Nothing) Then
                Me.report__CS_RequestOperationCompleted = AddressOf Me.Onreport__CS_RequestOperationCompleted
            End If
            ' Errors during the call are delivered in the Error property of the raised arguments,
            ' not thrown from here.
            Me.InvokeAsync("report__CS_Request", New Object() {sCode, sWhat, sType}, Me.report__CS_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CS_RequestCompleted(Me, New report__CS_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three parameters and string result as the first CS operation, under its own
        ''' SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request__v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v2(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            Dim results() As Object = Me.Invoke("report__CS_Request__v2", New Object() {sCode, sWhat, sType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            Me.report__CS_Request__v2Async(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_Request__v2OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v2OperationCompleted = AddressOf Me.Onreport__CS_Request__v2OperationCompleted
            End If
            ' As with every asynchronous method here, the call is queued and control returns to
            ' the caller at once.
            Me.InvokeAsync("report__CS_Request__v2", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_Request__v2OperationCompleted(ByVal arg As Object)
            ' Subscribers must be attached before the call starts or this completion is lost.
            If (Not (Me.report__CS_Request__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CS_Request__v2Completed(Me, New report__CS_Request__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The response is declared base64Binary: the server sends base64 text, which the
        ''' serializer decodes into raw bytes. Every 3 bytes travel as 4 characters, so a 3000-byte
        ''' payload arrives as 4000 characters. Callers receive the decoded Byte array and nothing
        ''' here interprets its contents.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request__v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v3(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("report__CS_Request__v3", New Object() {sCode, sWhat, sType})
            ' The cast to Byte() works because the serializer has already decoded element 0 into a
            ' byte array; an absent element yields Nothing.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            Me.report__CS_Request__v3Async(sCode, sWhat, sType, Nothing)
        End Sub
        
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_Request__v3OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v3OperationCompleted = AddressOf Me.Onreport__CS_Request__v3OperationCompleted
            End If
            ' The request side matches the string-returning CS operations; only the response type
            ' differs.
            Me.InvokeAsync("report__CS_Request__v3", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CS_Request__v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_Request__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array forwarded here holds the decoded bytes in element 0, not
                ' base64 text.
                RaiseEvent report__CS_Request__v3Completed(Me, New report__CS_Request__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string parameters and a string reply, sent under this operation's own action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dts_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dts_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Blocks the calling thread for the full round trip; use the Async pair to keep a UI
            ' responsive.
            Dim results() As Object = Me.Invoke("report__Dts_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Dts_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Dts_RequestOperationCompleted Is Nothing) Then
                Me.report__Dts_RequestOperationCompleted = AddressOf Me.Onreport__Dts_RequestOperationCompleted
            End If
            ' Queues the request and returns; the outcome comes back through the completion
            ' handler below.
            Me.InvokeAsync("report__Dts_Request", New Object() {sCode, sWhat}, Me.report__Dts_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dts_RequestOperationCompleted(ByVal arg As Object)
            ' Drops the outcome when no handler is attached.
            If (Not (Me.report__Dts_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dts_RequestCompleted(Me, New report__Dts_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oProjected is sent as xs:boolean after the two strings, so passing False still sends an
        ''' element containing false rather than omitting it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As String
            ' Element 0 of the reply is cast to String; no other values come back.
            Dim results() As Object = Me.Invoke("report__Account_Compare", New Object() {sCode, sWhat, oProjected})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_CompareAsync(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_CompareOperationCompleted Is Nothing) Then
                Me.report__Account_CompareOperationCompleted = AddressOf Me.Onreport__Account_CompareOperationCompleted
            End If
            ' Because the base class maps slots to parameters by position, oProjected must stay in
            ' the third slot.
            Me.InvokeAsync("report__Account_Compare", New Object() {sCode, sWhat, oProjected}, Me.report__Account_CompareOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_CompareOperationCompleted(ByVal arg As Object)
            ' Raised through the cached delegate on the context captured when the call started.
            If (Not (Me.report__Account_CompareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_CompareCompleted(Me, New report__Account_CompareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as the string-returning compare operation, but the reply is base64
        ''' text decoded into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v2(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The serializer decodes the base64 payload before this array is returned.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_Compare_v2Async(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_Compare_v2OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v2OperationCompleted = AddressOf Me.Onreport__Account_Compare_v2OperationCompleted
            End If
            ' The decoded bytes reach subscribers through the Results array of the completion
            ' arguments.
            Me.InvokeAsync("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Account_Compare_v2OperationCompleted(ByVal arg As Object)
            ' Without a subscriber the byte payload is discarded along with any error.
            If (Not (Me.report__Account_Compare_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_Compare_v2Completed(Me, New report__Account_Compare_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request parameters and base64Binary response as the v2 compare operation, but with
        ''' its own SOAPAction, so the server handles it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v3(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Blocks until the reply arrives; a SOAP fault throws SoapException from this line.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected})
            ' Returns the decoded bytes, or Nothing when the reply carries no element.
            Return CType(results(0),Byte())
        End Function
        
    End Class
    
End Namespace
