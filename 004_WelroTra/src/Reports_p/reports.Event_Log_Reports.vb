' Client-side SOAP proxy methods that call a set of report operations on a remote web service,
' each offered as a blocking call and as an event-based asynchronous call. A blocking method packs
' its arguments into an object array in declaration order, hands it to the inherited Invoke, and
' casts element 0 of the returned array to its result type; the three methods with a ByRef DataSet
' also read element 1 back into the caller's variable. For each operation, the two asynchronous
' overloads funnel into one that lazily caches a completion callback in a per-operation field and
' calls InvokeAsync. When the request finishes, the private handler wraps the framework's
' InvokeCompletedEventArgs in an operation-specific args object and raises the matching Completed
' event, but only if a handler is attached. Endpoint address, credentials and timeouts are not set
' here; they come from the inherited SoapHttpClientProtocol state.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAP action and namespaces must match what the service expects. Literal use sends
        ''' plain schema-shaped XML rather than SOAP-encoded data. Wrapped style puts the four
        ''' arguments as child elements of one element named after the operation, in parameter
        ''' order. The reply is read as an array of strucEvent_Log elements whose items are declared
        ''' not nillable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Event_Log__By_Tech_ID", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucEvent_Log()
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' identical to the method name. The serializer pairs array slots with parameters by
            ' position, so the order here must follow the signature. On a SOAP fault or transport
            ' failure Invoke throws, and nothing is returned.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd})
            ' Element 0 holds the operation's return value. There are no ByRef parameters, so no
            ' further elements are read.
            Return CType(results(0),strucEvent_Log())
        End Function
        
        ''' <summary>
        ''' Starts the same request with Nothing as user state. A handler then has nothing to tell
        ''' apart several of these calls in flight, so use the other overload with a distinct state
        ''' object when that matters.
        ''' </summary>
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            Me.report__Event_Log__By_Tech_IDAsync(sCode, Tech_ID, oStart, oEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the array arrives later through report__Event_Log__By_Tech_IDCompleted.
        ''' userState is passed through untouched and comes back in the event args, so callers can
        ''' match responses to requests or cancel one with the inherited CancelAsync.
        ''' </summary>
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            ' The callback delegate is built on first use and then reused by every later call on
            ' this proxy instance. All pending requests for this operation therefore share one
            ' completion handler.
            If (Me.report__Event_Log__By_Tech_IDOperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_IDOperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_IDOperationCompleted
            End If
            ' Uses the same name string and argument order as the blocking call. The framework
            ' runs the cached callback when the call ends, normally on the synchronization context
            ' that was current when this method ran, so a UI handler can touch controls directly.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd}, Me.report__Event_Log__By_Tech_IDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished request, whether it succeeded, failed or was cancelled. arg is
        ''' the InvokeCompletedEventArgs that InvokeAsync hands to its callback.
        ''' </summary>
        Private Sub Onreport__Event_Log__By_Tech_IDOperationCompleted(ByVal arg As Object)
            ' The name ending in CompletedEvent is the hidden backing delegate that VB creates for
            ' the Completed event. Checking it first skips building the args object when no
            ' handler is attached, and in that case the outcome, including any error, goes
            ' nowhere.
            If (Not (Me.report__Event_Log__By_Tech_IDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged with this proxy
                ' as sender. A handler should check Error and Cancelled before relying on the
                ' results.
                RaiseEvent report__Event_Log__By_Tech_IDCompleted(Me, New report__Event_Log__By_Tech_IDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns raw bytes. The base64Binary data type makes the serializer decode
        ''' the response text from base64 into the Byte array. Gap_Time and Gap_Time__IncludeQuotes
        ''' follow the two dates as an int element and a boolean element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Event_Log__By_Tech_ID_2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID_2(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Six arguments in declaration order. If a parameter is added to the signature or
            ' moved, this array must change with it, or values land under the wrong element names.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            ' If element 0 is Nothing, CType returns Nothing rather than an empty array, so
            ' callers must test for it before reading the bytes.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state to the full overload below.
        ''' </summary>
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            Me.report__Event_Log__By_Tech_ID_2Async(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other asynchronous starters. The six arguments go out unchanged, and
        ''' the byte result is delivered later through report__Event_Log__By_Tech_ID_2Completed.
        ''' </summary>
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            ' The shared completion callback is created once per proxy and reused by every later
            ' call.
            If (Me.report__Event_Log__By_Tech_ID_2OperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_ID_2OperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_ID_2OperationCompleted
            End If
            ' The name string and argument order must stay in step with the blocking
            ' report__Event_Log__By_Tech_ID_2.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.report__Event_Log__By_Tech_ID_2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the second event-log operation. It does nothing unless
        ''' report__Event_Log__By_Tech_ID_2Completed has a subscriber.
        ''' </summary>
        Private Sub Onreport__Event_Log__By_Tech_ID_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_ID_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw result array goes into the args object, and the Byte array is taken from
                ' it there, not here.
                RaiseEvent report__Event_Log__By_Tech_ID_2Completed(Me, New report__Event_Log__By_Tech_ID_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Also returns base64-decoded bytes. Ignore_Voids is sent as a plain boolean element after
        ''' the date range, and the service alone decides what it changes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Event_Log__Tech_Data", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__Tech_Data(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Five arguments; Ignore_Voids must stay last to match the signature.
            Dim results() As Object = Me.Invoke("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids})
            ' Element 0 is the decoded byte payload, or Nothing if the service returned none.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean)
            Me.Event_Log__Tech_DataAsync(sCode, Tech_ID, oStart, oEnd, Ignore_Voids, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start of Event_Log__Tech_Data; results arrive through
        ''' Event_Log__Tech_DataCompleted.
        ''' </summary>
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            ' Lazy, one-time creation of this operation's callback. Later calls reuse the same
            ' delegate.
            If (Me.Event_Log__Tech_DataOperationCompleted Is Nothing) Then
                Me.Event_Log__Tech_DataOperationCompleted = AddressOf Me.OnEvent_Log__Tech_DataOperationCompleted
            End If
            ' The userState given here comes back in the completed event unchanged.
            Me.InvokeAsync("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids}, Me.Event_Log__Tech_DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an Event_Log__Tech_Data request finishes, fails or is cancelled.
        ''' </summary>
        Private Sub OnEvent_Log__Tech_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__Tech_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The framework's completion data is rewrapped in the operation-specific args type
                ' before the event is raised.
                RaiseEvent Event_Log__Tech_DataCompleted(Me, New Event_Log__Tech_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list as report__Event_Log__By_Tech_ID_2 but a distinct SOAP action. The
        ''' service routes it to a different operation even though the argument XML has the same
        ''' shape.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Event_Log__By_Tech_ID__E2E", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__By_Tech_ID__E2E(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Argument order matches the signature; the two gap values follow the date pair.
            Dim results() As Object = Me.Invoke("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            ' Element 0 is the decoded Byte array; it may be Nothing.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            Me.Event_Log__By_Tech_ID__E2EAsync(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the bytes come back later through
        ''' Event_Log__By_Tech_ID__E2ECompleted.
        ''' </summary>
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            ' The callback is cached on first use, so every pending E2E call on this proxy shares
            ' one handler.
            If (Me.Event_Log__By_Tech_ID__E2EOperationCompleted Is Nothing) Then
                Me.Event_Log__By_Tech_ID__E2EOperationCompleted = AddressOf Me.OnEvent_Log__By_Tech_ID__E2EOperationCompleted
            End If
            Me.InvokeAsync("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.Event_Log__By_Tech_ID__E2EOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the E2E operation. Nothing is raised when no subscriber is
        ''' attached.
        ''' </summary>
        Private Sub OnEvent_Log__By_Tech_ID__E2EOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__By_Tech_ID__E2ECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Event_Log__By_Tech_ID__E2ECompleted(Me, New Event_Log__By_Tech_ID__E2ECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The v2 variant replaces the boolean Gap_Time__IncludeQuotes with a second Integer,
        ''' Gap_Time__New_Day, so both trailing elements are sent as ints. A caller moving from
        ''' Event_Log__By_Tech_ID__E2E who still passes the old boolean is not stopped, because
        ''' Option Strict Off converts it implicitly: True becomes -1 and False becomes 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Event_Log__By_Tech_ID__E2E_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__By_Tech_ID__E2E_v2(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__New_Day As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Gap_Time comes before Gap_Time__New_Day. Because both are Integer, swapping them
            ' here would compile and silently send each value under the other element.
            Dim results() As Object = Me.Invoke("Event_Log__By_Tech_ID__E2E_v2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__New_Day})
            ' The decoded report bytes, or Nothing when element 0 is empty.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub Event_Log__By_Tech_ID__E2E_v2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__New_Day As Integer)
            Me.Event_Log__By_Tech_ID__E2E_v2Async(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__New_Day, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start of the v2 E2E report; completion is signalled through
        ''' Event_Log__By_Tech_ID__E2E_v2Completed.
        ''' </summary>
        Public Overloads Sub Event_Log__By_Tech_ID__E2E_v2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__New_Day As Integer, ByVal userState As Object)
            ' One callback per proxy instance, built on first use and reused afterwards.
            If (Me.Event_Log__By_Tech_ID__E2E_v2OperationCompleted Is Nothing) Then
                Me.Event_Log__By_Tech_ID__E2E_v2OperationCompleted = AddressOf Me.OnEvent_Log__By_Tech_ID__E2E_v2OperationCompleted
            End If
            Me.InvokeAsync("Event_Log__By_Tech_ID__E2E_v2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__New_Day}, Me.Event_Log__By_Tech_ID__E2E_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the v2 E2E operation; it raises only if a handler is attached.
        ''' </summary>
        Private Sub OnEvent_Log__By_Tech_ID__E2E_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__By_Tech_ID__E2E_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Event_Log__By_Tech_ID__E2E_v2Completed(Me, New Event_Log__By_Tech_ID__E2E_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the whole result as a single String. sWhat is sent as given, and the service
        ''' defines which values it accepts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Quote_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Quote_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two arguments, sCode first, in signature order.
            Dim results() As Object = Me.Invoke("report__Quote_Request", New Object() {sCode, sWhat})
            ' Element 0 is the string result; a missing value casts to Nothing rather than an
            ' empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Quote_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the string arrives through report__Quote_RequestCompleted.
        ''' </summary>
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The completion callback is created once and then reused.
            If (Me.report__Quote_RequestOperationCompleted Is Nothing) Then
                Me.report__Quote_RequestOperationCompleted = AddressOf Me.Onreport__Quote_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Quote_Request", New Object() {sCode, sWhat}, Me.report__Quote_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler that rewraps the framework args for report__Quote_RequestCompleted.
        ''' </summary>
        Private Sub Onreport__Quote_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Quote_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Quote_RequestCompleted(Me, New report__Quote_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a date range and sLoc and returns a string. dStart and dEnd go out as xs:dateTime
        ''' values, so each Date's Kind (local, UTC or unspecified) decides what offset is written
        ''' into the XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Accounting_ToDo_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Accounting_ToDo_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' The order sCode, dStart, dEnd, sLoc must match the signature for the positional
            ' serializer.
            Dim results() As Object = Me.Invoke("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Accounting_ToDo_RequestAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the result string comes back through
        ''' report__Accounting_ToDo_RequestCompleted.
        ''' </summary>
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Accounting_ToDo_RequestOperationCompleted Is Nothing) Then
                Me.report__Accounting_ToDo_RequestOperationCompleted = AddressOf Me.Onreport__Accounting_ToDo_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Accounting_ToDo_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the accounting request; it does nothing without a subscriber.
        ''' </summary>
        Private Sub Onreport__Accounting_ToDo_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Accounting_ToDo_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Accounting_ToDo_RequestCompleted(Me, New report__Accounting_ToDo_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the caller's DataSet and receives one back. The ByRef parameter becomes an in/out
        ''' element, so the response carries both the Boolean return and a replacement DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__BCM_Detail", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__BCM_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String) As Boolean
            ' Whatever the caller holds in o, including Nothing, is serialized into the request
            ' along with the dates and Skill_Set.
            Dim results() As Object = Me.Invoke("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set})
            ' Out and ref values follow the return value in the results array, so element 1 is the
            ' DataSet. o is replaced by an object deserialized from the response, not filled in
            ' place.
            o = CType(results(1),System.Data.DataSet)
            ' The DataSet is read before Return because Return ends the method; in the other order
            ' the caller's o would never be updated.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The asynchronous form takes o ByVal, so the caller's variable is never replaced. The
        ''' returned DataSet reaches the caller only through the results handed to
        ''' report__BCM_DetailCompleted.
        ''' </summary>
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String)
            Me.report__BCM_DetailAsync(sCode, o, d1, d2, Skill_Set, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same five values as the blocking call; the Boolean and the new DataSet both
        ''' come back in the completion results.
        ''' </summary>
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String, ByVal userState As Object)
            If (Me.report__BCM_DetailOperationCompleted Is Nothing) Then
                Me.report__BCM_DetailOperationCompleted = AddressOf Me.Onreport__BCM_DetailOperationCompleted
            End If
            Me.InvokeAsync("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set}, Me.report__BCM_DetailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for report__BCM_Detail; the args object receives the full results
        ''' array, with the Boolean at index 0 and the DataSet at index 1.
        ''' </summary>
        Private Sub Onreport__BCM_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__BCM_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__BCM_DetailCompleted(Me, New report__BCM_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same in/out DataSet shape as report__BCM_Detail, without Skill_Set.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Excel_Detail", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            Dim results() As Object = Me.Invoke("report__Excel_Detail", New Object() {sCode, o, d1, d2})
            ' Element 1 is the DataSet returned by the service; it replaces the caller's
            ' reference.
            o = CType(results(1),System.Data.DataSet)
            ' Element 0 is the Boolean the service returns.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state. o is sent but never replaced in the caller.
        ''' </summary>
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            Me.report__Excel_DetailAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the Boolean and DataSet arrive through
        ''' report__Excel_DetailCompleted.
        ''' </summary>
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_DetailOperationCompleted Is Nothing) Then
                Me.report__Excel_DetailOperationCompleted = AddressOf Me.Onreport__Excel_DetailOperationCompleted
            End If
            Me.InvokeAsync("report__Excel_Detail", New Object() {sCode, o, d1, d2}, Me.report__Excel_DetailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for report__Excel_Detail; it raises only when a handler is attached.
        ''' </summary>
        Private Sub Onreport__Excel_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_DetailCompleted(Me, New report__Excel_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as report__Excel_Detail; only the SOAP action and operation name differ,
        ''' so the service can return a different result for identical input.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Excel_Detail_PP", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail_PP(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            Dim results() As Object = Me.Invoke("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2})
            ' As in the other DataSet calls, element 1 is the replacement DataSet and is stored
            ' before returning.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            Me.report__Excel_Detail_PPAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the results arrive through report__Excel_Detail_PPCompleted, not in
        ''' o.
        ''' </summary>
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_Detail_PPOperationCompleted Is Nothing) Then
                Me.report__Excel_Detail_PPOperationCompleted = AddressOf Me.Onreport__Excel_Detail_PPOperationCompleted
            End If
            Me.InvokeAsync("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2}, Me.report__Excel_Detail_PPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for report__Excel_Detail_PP.
        ''' </summary>
        Private Sub Onreport__Excel_Detail_PPOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_Detail_PPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_Detail_PPCompleted(Me, New report__Excel_Detail_PPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-string shape as report__Quote_Request but a different action, so mixing the two
        ''' up still compiles and sends a valid request to the wrong operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Tax_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tax_Request(ByVal sCode As String, ByVal sWhat As String) As String
            Dim results() As Object = Me.Invoke("report__Tax_Request", New Object() {sCode, sWhat})
            ' Element 0 is the string result, or Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Tax_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the string arrives through report__Tax_RequestCompleted.
        ''' </summary>
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Tax_RequestOperationCompleted Is Nothing) Then
                Me.report__Tax_RequestOperationCompleted = AddressOf Me.Onreport__Tax_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Tax_Request", New Object() {sCode, sWhat}, Me.report__Tax_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for report__Tax_Request.
        ''' </summary>
        Private Sub Onreport__Tax_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tax_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tax_RequestCompleted(Me, New report__Tax_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two date ranges, dStart/dEnd and dOStart/dOEnd, with sCenter between them, and
        ''' returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dispatch_Count_Request", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Count_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date) As String
            ' Four Date arguments travel by position. Swapping any pair in this array would
            ' compile and send each date under the wrong element name.
            Dim results() As Object = Me.Invoke("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all six values plus Nothing as user state.
        ''' </summary>
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date)
            Me.report__Dispatch_Count_RequestAsync(sCode, dStart, dEnd, sCenter, dOStart, dOEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the string comes back through
        ''' report__Dispatch_Count_RequestCompleted.
        ''' </summary>
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date, ByVal userState As Object)
            If (Me.report__Dispatch_Count_RequestOperationCompleted Is Nothing) Then
                Me.report__Dispatch_Count_RequestOperationCompleted = AddressOf Me.Onreport__Dispatch_Count_RequestOperationCompleted
            End If
            ' Same six-element order as the blocking call.
            Me.InvokeAsync("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd}, Me.report__Dispatch_Count_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the dispatch count request.
        ''' </summary>
        Private Sub Onreport__Dispatch_Count_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_Count_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_Count_RequestCompleted(Me, New report__Dispatch_Count_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that takes just sCode and no other data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/report__Dispatch_Ranking", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Ranking(ByVal sCode As String) As String
            ' Even a single argument goes in an array, because Invoke always takes the parameters
            ' as an object array.
            Dim results() As Object = Me.Invoke("report__Dispatch_Ranking", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state.
        ''' </summary>
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String)
            Me.report__Dispatch_RankingAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous start; the string arrives through report__Dispatch_RankingCompleted.
        ''' </summary>
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String, ByVal userState As Object)
            ' The callback is built once per proxy and then reused, like every other operation's
            ' callback.
            If (Me.report__Dispatch_RankingOperationCompleted Is Nothing) Then
                Me.report__Dispatch_RankingOperationCompleted = AddressOf Me.Onreport__Dispatch_RankingOperationCompleted
            End If
            Me.InvokeAsync("report__Dispatch_Ranking", New Object() {sCode}, Me.report__Dispatch_RankingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for report__Dispatch_Ranking; it raises only when
        ''' report__Dispatch_RankingCompleted has a subscriber.
        ''' </summary>
        Private Sub Onreport__Dispatch_RankingOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dispatch_RankingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As everywhere else, error and cancellation status travel in the args, and
                ' nothing is thrown from this handler.
                RaiseEvent report__Dispatch_RankingCompleted(Me, New report__Dispatch_RankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
