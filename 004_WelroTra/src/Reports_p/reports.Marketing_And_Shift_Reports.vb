' Wraps a set of remote report operations on a SOAP web service so that each can be run as a
' blocking call or in the event-based asynchronous style. Every operation takes the same path: a
' function packs its arguments into an object array in parameter order and calls Invoke, which
' serializes them according to the attached SOAP attribute and hands back the response values. An
' Async pair starts the same request through InvokeAsync, and a private completion callback turns
' the framework's InvokeCompletedEventArgs into an event specific to that operation. The only
' per-operation state on the instance is a completion delegate field, created on first use, and
' the event's backing field.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p

    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Document-literal use with wrapped parameters means the request body is one element named
        ''' after the operation in the request namespace, with one child element per parameter named
        ''' after that parameter. Renaming Er, Data or any other parameter therefore changes what
        ''' the server receives. The first argument is the SOAPAction value the service routes on.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_CHourly", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Dispatch_CHourly(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, _
                    ByVal Loc As String, ByVal Acc_Only As Boolean) As String
            ' The name passed to Invoke must match this function's own name, because the base
            ' class looks up the serialization metadata by method name. The array must follow the
            ' parameter order. The returned array holds the return value first and then each ByRef
            ' parameter in order, so here it has two elements.
            Dim results() As Object = Me.Invoke("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only})
            ' Er is ByRef, so the server's value for it comes back as results(1) and replaces
            ' whatever the caller passed in. For example, a call made with Er set to "x" leaves Er
            ' holding the text the response carried.
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, so handlers of the completed
        ''' event receive no state object to tell this call apart from others.
        ''' </summary>
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, _
                    ByVal Loc As String, ByVal Acc_Only As Boolean)
            Me.report__Dispatch_CHourlyAsync(Er, Data, sCode, Per_ID, Loc, Acc_Only, Nothing)
        End Sub

        ''' <summary>
        ''' The completion delegate is created on the first asynchronous call and reused on every
        ''' later call on this instance. InvokeAsync posts the callback back through the
        ''' synchronization context that was current when the call started, and returns userState
        ''' unchanged in the event arguments so a caller can match a result to its request.
        ''' </summary>
        Public Overloads Sub report__Dispatch_CHourlyAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, _
                    ByVal Loc As String, ByVal Acc_Only As Boolean, ByVal userState As Object)
            If (Me.report__Dispatch_CHourlyOperationCompleted Is Nothing) Then
                Me.report__Dispatch_CHourlyOperationCompleted = AddressOf Me.Onreport__Dispatch_CHourlyOperationCompleted
            End If
            ' Here Er travels by value, so the caller's variable is never updated. The server's Er
            ' value comes back only as the second element of the results array that is passed to
            ' the completed event.
            Me.InvokeAsync("report__Dispatch_CHourly", New Object() {Er, Data, sCode, Per_ID, Loc, Acc_Only}, Me.report__Dispatch_CHourlyOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion callback for the asynchronous dispatch call. Its parameter is typed Object
        ''' because it is a SendOrPostCallback, and the base class supplies an
        ''' InvokeCompletedEventArgs, which the cast below relies on.
        ''' </summary>
        Private Sub Onreport__Dispatch_CHourlyOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached. With no
            ' subscribers, the result, any error and the cancellation flag are dropped without
            ' building an event-args object.
            If (Not (Me.report__Dispatch_CHourlyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as they are. A failure
                ' during the asynchronous call therefore reaches subscribers as Error rather than
                ' as an exception thrown to whoever called the Async method.
                RaiseEvent report__Dispatch_CHourlyCompleted(Me, New report__Dispatch_CHourlyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Range report for sCode between dStart and dEnd. XmlSerializer writes both dates as
        ''' xsd:dateTime, so a local-kind Date carries the machine's offset while an
        ''' unspecified-kind Date carries none.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Disputes", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Disputes(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' There are no ByRef parameters, so the results array holds only the return value, at
            ' index 0.
            Dim results() As Object = Me.Invoke("report__Disputes", New Object() {sCode, dStart, dEnd})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Starts the range report without a state object and forwards to the overload below.
        ''' </summary>
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.report__DisputesAsync(sCode, dStart, dEnd, Nothing)
        End Sub

        ''' <summary>
        ''' Uses the same delegate-caching step as the other Async methods. The three arguments must
        ''' stay in the same order as in the synchronous call, because the shared metadata maps them
        ''' by position.
        ''' </summary>
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.report__DisputesOperationCompleted Is Nothing) Then
                Me.report__DisputesOperationCompleted = AddressOf Me.Onreport__DisputesOperationCompleted
            End If
            Me.InvokeAsync("report__Disputes", New Object() {sCode, dStart, dEnd}, Me.report__DisputesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__DisputesCompleted only when a handler is attached. The results array
        ''' still has a single element, the report string.
        ''' </summary>
        Private Sub Onreport__DisputesOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__DisputesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__DisputesCompleted(Me, New report__DisputesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The location argument oLoc is a Single and goes on the wire as xsd:float. Whole numbers
        ''' above 16777216 lose precision: 16777217 is sent as 16777216.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Stored__Parts", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Stored__Parts(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date) _
                    As String
            ' The four values are packed in declaration order: code, location, start and end
            ' dates.
            Dim results() As Object = Me.Invoke("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Overload without a state object, passing Nothing to the full overload.
        ''' </summary>
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date)
            Me.Stored__PartsAsync(sCode, oLoc, oStart, oEnd, Nothing)
        End Sub

        ''' <summary>
        ''' Creates the Stored__Parts completion delegate once, then queues the request. The call
        ''' returns at once and the string result arrives through Stored__PartsCompleted.
        ''' </summary>
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date, _
                    ByVal userState As Object)
            If (Me.Stored__PartsOperationCompleted Is Nothing) Then
                Me.Stored__PartsOperationCompleted = AddressOf Me.OnStored__PartsOperationCompleted
            End If
            Me.InvokeAsync("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd}, Me.Stored__PartsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The result string reaches handlers as element 0 of the forwarded results array, wrapped
        ''' in the operation-specific event-args type.
        ''' </summary>
        Private Sub OnStored__PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Stored__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Stored__PartsCompleted(Me, New Stored__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same date-range shape as Stored__Parts, except that the second parameter is a string
        ''' technician identifier, sTech_ID, rather than a numeric location, so it is sent as text
        ''' with no precision limit.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Invoiced__Parts", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Invoiced__Parts(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) _
                    As String
            ' Returns the single string value the response carries.
            Dim results() As Object = Me.Invoke("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            Me.Invoiced__PartsAsync(sCode, sTech_ID, oStart, oEnd, Nothing)
        End Sub

        ''' <summary>
        ''' The argument array mirrors the synchronous one element for element. If a parameter is
        ''' added to one of them, it must be added to the other in the same position.
        ''' </summary>
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, _
                    ByVal userState As Object)
            If (Me.Invoiced__PartsOperationCompleted Is Nothing) Then
                Me.Invoiced__PartsOperationCompleted = AddressOf Me.OnInvoiced__PartsOperationCompleted
            End If
            Me.InvokeAsync("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd}, Me.Invoiced__PartsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Skips all work when nothing subscribes to Invoiced__PartsCompleted. Otherwise it wraps
        ''' the framework's arguments in the operation's own event-args type.
        ''' </summary>
        Private Sub OnInvoiced__PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Invoiced__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Invoiced__PartsCompleted(Me, New Invoiced__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The attribute on the return type tells XmlSerializer that the response element holds
        ''' base64 text, which it decodes into the returned bytes. For example, the text AQID
        ''' becomes the three bytes 1, 2 and 3.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SFA_Analysis__Page1", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SFA_Analysis__Page1(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Takes two string arguments. The decoded byte array comes back as the only element of
            ' results.
            Dim results() As Object = Me.Invoke("SFA_Analysis__Page1", New Object() {sCode, sWhat})
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' Starts the byte-returning call with no state object.
        ''' </summary>
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String)
            Me.SFA_Analysis__Page1Async(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate and queues the request. The decoded bytes are delivered
        ''' later, inside the event arguments, rather than returned here.
        ''' </summary>
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.SFA_Analysis__Page1OperationCompleted Is Nothing) Then
                Me.SFA_Analysis__Page1OperationCompleted = AddressOf Me.OnSFA_Analysis__Page1OperationCompleted
            End If
            Me.InvokeAsync("SFA_Analysis__Page1", New Object() {sCode, sWhat}, Me.SFA_Analysis__Page1OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the framework's completion data unchanged, so the byte array is still element 0
        ''' of the results passed to the event.
        ''' </summary>
        Private Sub OnSFA_Analysis__Page1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SFA_Analysis__Page1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SFA_Analysis__Page1Completed(Me, New SFA_Analysis__Page1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Another base64 operation taking sCode and sWhat. XmlSerializer decodes its return
        ''' element into a Byte array in the same way as SFA_Analysis__Page1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Digital_Report", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Digital_Report(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The CType below only converts the already-decoded object to Byte(); no further
            ' decoding happens here.
            Dim results() As Object = Me.Invoke("report__Digital_Report", New Object() {sCode, sWhat})
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' Forwards to the full overload with Nothing as userState.
        ''' </summary>
        Public Overloads Sub report__Digital_ReportAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Digital_ReportAsync(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' The delegate field for this operation is separate from the others, so concurrent calls
        ''' to different operations complete through their own callbacks and events.
        ''' </summary>
        Public Overloads Sub report__Digital_ReportAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Digital_ReportOperationCompleted Is Nothing) Then
                Me.report__Digital_ReportOperationCompleted = AddressOf Me.Onreport__Digital_ReportOperationCompleted
            End If
            Me.InvokeAsync("report__Digital_Report", New Object() {sCode, sWhat}, Me.report__Digital_ReportOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__Digital_ReportCompleted with the decoded bytes when a handler is
        ''' attached.
        ''' </summary>
        Private Sub Onreport__Digital_ReportOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Digital_ReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Digital_ReportCompleted(Me, New report__Digital_ReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Combines the two-string shape with a date range and returns base64-decoded bytes. The
        ''' dates follow the same xsd:dateTime rules as report__Disputes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Center_Stats", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Center_Stats(ByVal sCode As String, ByVal sWhat As String, ByVal dStart As Date, ByVal dEnd As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Argument order is code, sWhat, start date, end date, matching the parameter list and
            ' so the wrapped element order.
            Dim results() As Object = Me.Invoke("Center_Stats", New Object() {sCode, sWhat, dStart, dEnd})
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' Overload without a state object.
        ''' </summary>
        Public Overloads Sub Center_StatsAsync(ByVal sCode As String, ByVal sWhat As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Center_StatsAsync(sCode, sWhat, dStart, dEnd, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate, then queues the four-argument request.
        ''' </summary>
        Public Overloads Sub Center_StatsAsync(ByVal sCode As String, ByVal sWhat As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.Center_StatsOperationCompleted Is Nothing) Then
                Me.Center_StatsOperationCompleted = AddressOf Me.OnCenter_StatsOperationCompleted
            End If
            Me.InvokeAsync("Center_Stats", New Object() {sCode, sWhat, dStart, dEnd}, Me.Center_StatsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Converts the callback's Object argument and raises Center_StatsCompleted only when
        ''' someone listens.
        ''' </summary>
        Private Sub OnCenter_StatsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Center_StatsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Center_StatsCompleted(Me, New Center_StatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The header argument is an Integer sent as xsd:int, and data is a free string. Whatever
        ''' structure data carries is passed through untouched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Run", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Run(ByVal sCode As String, ByVal header As Integer, ByVal data As String) As String
            ' Three arguments in declaration order. The single string result is at index 0.
            Dim results() As Object = Me.Invoke("report__Run", New Object() {sCode, header, data})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub report__RunAsync(ByVal sCode As String, ByVal header As Integer, ByVal data As String)
            Me.report__RunAsync(sCode, header, data, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy-delegate step as the other operations. The header integer is boxed into the
        ''' object array along with the two strings.
        ''' </summary>
        Public Overloads Sub report__RunAsync(ByVal sCode As String, ByVal header As Integer, ByVal data As String, ByVal userState As Object)
            If (Me.report__RunOperationCompleted Is Nothing) Then
                Me.report__RunOperationCompleted = AddressOf Me.Onreport__RunOperationCompleted
            End If
            Me.InvokeAsync("report__Run", New Object() {sCode, header, data}, Me.report__RunOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the completion data for report__Run to its own event when a handler is
        ''' attached.
        ''' </summary>
        Private Sub Onreport__RunOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__RunCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__RunCompleted(Me, New report__RunCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The plain marketing report returns a string. The _v2 and _v3 operations below are
        ''' separate server actions with their own SOAPAction values, not aliases of this one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Marketing(ByVal sCode As String, ByVal sWhat As String) As String
            ' The method name string must stay exactly report__Marketing so that Invoke finds this
            ' function's metadata.
            Dim results() As Object = Me.Invoke("report__Marketing", New Object() {sCode, sWhat})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Starts the marketing report with no state object.
        ''' </summary>
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__MarketingAsync(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate and queues the request.
        ''' </summary>
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__MarketingOperationCompleted Is Nothing) Then
                Me.report__MarketingOperationCompleted = AddressOf Me.Onreport__MarketingOperationCompleted
            End If
            Me.InvokeAsync("report__Marketing", New Object() {sCode, sWhat}, Me.report__MarketingOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__MarketingCompleted with the forwarded results when subscribed.
        ''' </summary>
        Private Sub Onreport__MarketingOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__MarketingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__MarketingCompleted(Me, New report__MarketingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same parameters as report__Marketing but a distinct SOAP action and wire element name,
        ''' so the server treats it as a different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Marketing_v2(ByVal sCode As String, ByVal sWhat As String) As String
            ' Returns the string found at index 0 of the response values.
            Dim results() As Object = Me.Invoke("report__Marketing_v2", New Object() {sCode, sWhat})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Marketing_v2Async(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Uses its own delegate field, so completions of this version never fire the events of the
        ''' other marketing versions.
        ''' </summary>
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Marketing_v2OperationCompleted Is Nothing) Then
                Me.report__Marketing_v2OperationCompleted = AddressOf Me.Onreport__Marketing_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Marketing_v2", New Object() {sCode, sWhat}, Me.report__Marketing_v2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards completion data for the second marketing version.
        ''' </summary>
        Private Sub Onreport__Marketing_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Marketing_v2Completed(Me, New report__Marketing_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The third marketing version differs from the first two by returning base64-decoded bytes
        ''' instead of a string. Callers switching versions must therefore handle a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Marketing_v3(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Casts the decoded response value to Byte().
            Dim results() As Object = Me.Invoke("report__Marketing_v3", New Object() {sCode, sWhat})
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' Starts the byte-returning marketing call with no state object.
        ''' </summary>
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Marketing_v3Async(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate, then queues the two-string request.
        ''' </summary>
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Marketing_v3OperationCompleted Is Nothing) Then
                Me.report__Marketing_v3OperationCompleted = AddressOf Me.Onreport__Marketing_v3OperationCompleted
            End If
            Me.InvokeAsync("report__Marketing_v3", New Object() {sCode, sWhat}, Me.report__Marketing_v3OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__Marketing_v3Completed with the decoded bytes when a handler is attached.
        ''' </summary>
        Private Sub Onreport__Marketing_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Marketing_v3Completed(Me, New report__Marketing_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Shift report taking a location string, a single start date and the integer iMod. There
        ''' is no end date, unlike the range reports above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Tech_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Four arguments in declaration order, with iMod boxed as an Integer.
            Dim results() As Object = Me.Invoke("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Overload without a state object.
        ''' </summary>
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__Tech_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate and queues the shift request.
        ''' </summary>
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, _
                    ByVal userState As Object)
            If (Me.report__Tech_ShiftOperationCompleted Is Nothing) Then
                Me.report__Tech_ShiftOperationCompleted = AddressOf Me.Onreport__Tech_ShiftOperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_ShiftOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards completion data for the shift report to its event.
        ''' </summary>
        Private Sub Onreport__Tech_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_ShiftCompleted(Me, New report__Tech_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same four-parameter shape as report__Tech_Shift but a separate action and wire element
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__TechLS_Shift", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__TechLS_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Returns the response string at index 0.
            Dim results() As Object = Me.Invoke("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__TechLS_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub

        ''' <summary>
        ''' Uses its own delegate field and event, independent of the other shift operations.
        ''' </summary>
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, _
                    ByVal userState As Object)
            If (Me.report__TechLS_ShiftOperationCompleted Is Nothing) Then
                Me.report__TechLS_ShiftOperationCompleted = AddressOf Me.Onreport__TechLS_ShiftOperationCompleted
            End If
            Me.InvokeAsync("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__TechLS_ShiftOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__TechLS_ShiftCompleted only when subscribed.
        ''' </summary>
        Private Sub Onreport__TechLS_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__TechLS_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__TechLS_ShiftCompleted(Me, New report__TechLS_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same arguments as report__Tech_Shift under its own action name, so the server selects a
        ''' different handler.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Tech_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' Packs the four shift arguments in order and returns the string result.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Starts the call with no state object.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__Tech_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate, then queues the request.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, _
                    ByVal userState As Object)
            If (Me.report__Tech_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v2OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_Shift_v2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards completion data for this shift version.
        ''' </summary>
        Private Sub Onreport__Tech_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Shift_v2Completed(Me, New report__Tech_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Adds Ignore_Voids, a Boolean sent as xsd:boolean, written as true or false, after iMod.
        ''' It must stay fifth in both argument arrays.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function report__Tech_Shift_v3(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean) As String
            ' Five arguments in declaration order. The single string result is at index 0.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState while keeping Ignore_Voids in fifth position.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean)
            Me.report__Tech_Shift_v3Async(sCode, sLoc, dStart, iMod, Ignore_Voids, Nothing)
        End Sub

        ''' <summary>
        ''' Caches the completion delegate and queues the five-argument request.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, _
                    ByVal userState As Object)
            If (Me.report__Tech_Shift_v3OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v3OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v3OperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids}, Me.report__Tech_Shift_v3OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__Tech_Shift_v3Completed with the forwarded results when a handler is
        ''' attached.
        ''' </summary>
        Private Sub Onreport__Tech_Shift_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Shift_v3Completed(Me, New report__Tech_Shift_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace
