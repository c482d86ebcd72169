' Calls a remote SOAP report service, one operation per method, each offered in a blocking form
' and an event-based asynchronous form. A blocking call packs its arguments into an object array
' in parameter order and hands it to the base class Invoke. Invoke serializes them, posts the
' request, and returns the deserialized reply with the return value as the first element. An
' asynchronous call creates its completion callback on first use, then starts InvokeAsync with
' that callback and an optional userState. When the reply arrives, the callback raises the
' matching Completed event with the results, any error, the cancel flag and the userState. Replies
' come back as strings, as Boolean flags, or as byte arrays decoded from base64 text.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_p

    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Document/literal, wrapped style: the request is one element named after the operation in
        ''' the actions namespace, with one child element per parameter, named exactly as the
        ''' parameter. Renaming sCode, sWhat or sType changes the XML the service receives, yet
        ''' everything still compiles. The first string is sent as the SOATorbeRia header and must
        ''' match the action the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request__v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v2(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As String
            ' Invoke looks up the method whose name is given here and reads its SOAP attributes
            ' and parameter names. It then serializes the array elements by position, so the
            ' string must equal this method's name and the array order must match the parameter
            ' list. An error reply from the service surfaces as a SoapException and a transport
            ' failure as a WebException; neither is caught here.
            Dim results() As Object = Me.Invoke("report__CS_Request__v2", New Object() {sCode, sWhat, sType})
            ' results(0) holds the deserialized return element. A nil or absent return element
            ' comes back as Nothing, which passes through the cast as a Nothing string, so callers
            ' should test for it.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Starts the call with no userState, so this call cannot be told apart from other pending
        ''' calls of the same operation by its state in the Completed handler.
        ''' </summary>
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            ' Delegates to the four-argument overload, so the callback set-up and the argument
            ' packing live in one place.
            Me.report__CS_Request__v2Async(sCode, sWhat, sType, Nothing)
        End Sub

        ''' <summary>
        ''' userState is handed back unchanged in the Completed event args. When it is not Nothing,
        ''' it must differ from the state of every call on this proxy still pending, because the
        ''' base class keys pending calls by it and rejects a duplicate with an exception.
        ''' </summary>
        Public Overloads Sub report__CS_Request__v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            ' The callback delegate is built on first use and kept in a field, so later calls
            ' reuse one SendOrPostCallback instead of creating a new one each time.
            If (Me.report__CS_Request__v2OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v2OperationCompleted = AddressOf Me.Onreport__CS_Request__v2OperationCompleted
            End If
            ' InvokeAsync returns at once and the reply is read in the background. The callback is
            ' posted back through the synchronization context captured when the call started, so
            ' in a UI application the Completed event runs on the thread that made the call.
            Me.InvokeAsync("report__CS_Request__v2", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs once per finished call with an InvokeCompletedEventArgs, whether the call
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub Onreport__CS_Request__v2OperationCompleted(ByVal arg As Object)
            ' VB keeps the subscribers of an event in a hidden field named after the event plus
            ' Event. When nobody is subscribed, nothing is raised and the outcome, including any
            ' error, goes nowhere.
            If (Not (Me.report__CS_Request__v2CompletedEvent) Is Nothing) Then
                ' The argument comes from InvokeAsync as InvokeCompletedEventArgs; the narrowing
                ' cast would throw only if this handler were wired to another source.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as they are. When Error is
                ' set or Cancelled is True, Results holds no usable reply, so handlers should
                ' check those two first.
                RaiseEvent report__CS_Request__v2Completed(Me, New report__CS_Request__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the same three strings as report__CS_Request__v2 but is bound to its own action
        ''' and element names. The base64Binary data type on the return tells the serializer to read
        ''' the response text as base64 and hand back the decoded bytes, so callers get raw bytes
        ''' rather than text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CS_Request__v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CS_Request__v3(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same positional packing as the v2 call. The name string here is what selects the v3
            ' metadata for serialization, so copying the v2 body without changing it would send
            ' the v2 operation.
            Dim results() As Object = Me.Invoke("report__CS_Request__v3", New Object() {sCode, sWhat, sType})
            ' The cast assumes the serializer produced a byte array. A nil or missing response
            ' element gives Nothing, which callers must handle before reading a length.
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Overload without userState; the decoded bytes arrive through the
        ''' report__CS_Request__v3Completed event.
        ''' </summary>
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String)
            Me.report__CS_Request__v3Async(sCode, sWhat, sType, Nothing)
        End Sub

        ''' <summary>
        ''' Each operation has its own callback field and handler, so completions of v2 and v3 calls
        ''' on one proxy are raised through their own events and do not cross over.
        ''' </summary>
        Public Overloads Sub report__CS_Request__v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal sType As String, ByVal userState As Object)
            If (Me.report__CS_Request__v3OperationCompleted Is Nothing) Then
                Me.report__CS_Request__v3OperationCompleted = AddressOf Me.Onreport__CS_Request__v3OperationCompleted
            End If
            ' The argument array mirrors the blocking call. A change to one must be made to the
            ' other, or the two forms send different XML for the same operation.
            Me.InvokeAsync("report__CS_Request__v3", New Object() {sCode, sWhat, sType}, Me.report__CS_Request__v3OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the outcome in report__CS_Request__v3CompletedEventArgs; the byte reply travels as
        ''' the first element of Results.
        ''' </summary>
        Private Sub Onreport__CS_Request__v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CS_Request__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CS_Request__v3Completed(Me, New report__CS_Request__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Two-argument operation returning a string; the request element carries only sCode and
        ''' sWhat children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dts_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dts_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Only two values go into the array. Its length must equal the parameter count,
            ' because Invoke matches elements to parameters by position.
            Dim results() As Object = Me.Invoke("report__Dts_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Dts_RequestAsync(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Same asynchronous pattern as the other operations; completion raises
        ''' report__Dts_RequestCompleted with the string reply in Results.
        ''' </summary>
        Public Overloads Sub report__Dts_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Dts_RequestOperationCompleted Is Nothing) Then
                Me.report__Dts_RequestOperationCompleted = AddressOf Me.Onreport__Dts_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Dts_Request", New Object() {sCode, sWhat}, Me.report__Dts_RequestOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises the event only when a handler is attached, as in every completion handler here.
        ''' </summary>
        Private Sub Onreport__Dts_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Dts_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dts_RequestCompleted(Me, New report__Dts_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' oProjected is a Boolean, so it is written as xs:boolean text (true or false) rather than
        ''' as a string like sType in the report__CS_Request calls. The reply is a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As String
            ' The Boolean boxed into the object array still serializes as xs:boolean, because the
            ' serializer's mapping is built from this method's signature, not from the boxed
            ' values.
            Dim results() As Object = Me.Invoke("report__Account_Compare", New Object() {sCode, sWhat, oProjected})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_CompareAsync(sCode, sWhat, oProjected, Nothing)
        End Sub

        ''' <summary>
        ''' Follows the same userState rule as the other asynchronous calls. oProjected is a value
        ''' type, so it is copied when the array is built, and later changes to the caller's
        ''' variable do not affect the request.
        ''' </summary>
        Public Overloads Sub report__Account_CompareAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_CompareOperationCompleted Is Nothing) Then
                Me.report__Account_CompareOperationCompleted = AddressOf Me.Onreport__Account_CompareOperationCompleted
            End If
            Me.InvokeAsync("report__Account_Compare", New Object() {sCode, sWhat, oProjected}, Me.report__Account_CompareOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion for report__Account_Compare; the string reply is the first element of
        ''' Results.
        ''' </summary>
        Private Sub Onreport__Account_CompareOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_CompareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_CompareCompleted(Me, New report__Account_CompareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same inputs as report__Account_Compare. Only the action and the base64Binary return
        ''' differ, and the serializer decodes that return into a byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v2(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The array order sCode, sWhat, oProjected matches the declared parameters; Invoke
            ' relies on that order to pair values with element names.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected})
            ' Gives the decoded bytes, or Nothing when the response element is nil.
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_Compare_v2Async(sCode, sWhat, oProjected, Nothing)
        End Sub

        ''' <summary>
        ''' Lazily creates this operation's own callback, then starts the request with the caller's
        ''' userState.
        ''' </summary>
        Public Overloads Sub report__Account_Compare_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_Compare_v2OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v2OperationCompleted = AddressOf Me.Onreport__Account_Compare_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Account_Compare_v2", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__Account_Compare_v2Completed; the byte array sits in the first element of
        ''' Results.
        ''' </summary>
        Private Sub Onreport__Account_Compare_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_Compare_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_Compare_v2Completed(Me, New report__Account_Compare_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same inputs as report__Account_Compare_v2. A separate SOATorbeRia selects this operation
        ''' on the service, and the return is decoded from base64.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Account_Compare_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Account_Compare_v3(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Reflection finds the v3 attribute through this name. Passing the v2 name here would
            ' still compile and would call the v2 operation with the same arguments.
            Dim results() As Object = Me.Invoke("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected})
            ' Decoded bytes, or Nothing when the service returns a nil element.
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            Me.report__Account_Compare_v3Async(sCode, sWhat, oProjected, Nothing)
        End Sub

        ''' <summary>
        ''' userState comes back in report__Account_Compare_v3Completed, and that is the only way to
        ''' match a reply to the call that asked for it when several are pending.
        ''' </summary>
        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            If (Me.report__Account_Compare_v3OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v3OperationCompleted = AddressOf Me.Onreport__Account_Compare_v3OperationCompleted
            End If
            Me.InvokeAsync("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v3OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the outcome of a v3 call only; v2 replies go through their own handler and
        ''' event.
        ''' </summary>
        Private Sub Onreport__Account_Compare_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Account_Compare_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Account_Compare_v3Completed(Me, New report__Account_Compare_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' sPayroll is sent as a third string child element named sPayroll. The proxy checks no
        ''' argument, so empty strings and Nothing are not rejected locally and any format rule is
        ''' up to the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Commissions_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Commissions_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String) As String
            ' Argument order sCode, sWhat, sPayroll; swapping two strings compiles and serializes
            ' without complaint but sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String)
            Me.report__Commissions_RequestAsync(sCode, sWhat, sPayroll, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the commissions request; the reply string is delivered through
        ''' report__Commissions_RequestCompleted.
        ''' </summary>
        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String, ByVal userState As Object)
            If (Me.report__Commissions_RequestOperationCompleted Is Nothing) Then
                Me.report__Commissions_RequestOperationCompleted = AddressOf Me.Onreport__Commissions_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll}, Me.report__Commissions_RequestOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the commissions call; the string reply is the first element of
        ''' Results.
        ''' </summary>
        Private Sub Onreport__Commissions_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Commissions_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Commissions_RequestCompleted(Me, New report__Commissions_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same two-string shape as report__Dts_Request but bound to its own action, so the two
        ''' operations differ only in the action and element names the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__paysummary_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__paysummary_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Both strings go out in declared order under the element names sCode and sWhat.
            Dim results() As Object = Me.Invoke("report__paysummary_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__paysummary_RequestAsync(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Same userState and callback handling as the other asynchronous calls, tied to the
        ''' paysummary event.
        ''' </summary>
        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__paysummary_RequestOperationCompleted Is Nothing) Then
                Me.report__paysummary_RequestOperationCompleted = AddressOf Me.Onreport__paysummary_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__paysummary_Request", New Object() {sCode, sWhat}, Me.report__paysummary_RequestOperationCompleted, userState)
        End Sub

        Private Sub Onreport__paysummary_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__paysummary_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__paysummary_RequestCompleted(Me, New report__paysummary_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The five values map to xs:string, xs:long, xs:long, xs:string and xs:dateTime. oWhen is
        ''' written as xs:dateTime, and its offset depends on its Kind: Utc values carry Z, Local
        ''' values carry the machine's offset, and Unspecified values carry none. The same clock
        ''' time can therefore be read differently by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Update(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' Order is sCode, lCallID, iAmt, sWho, oWhen. Both middle values are Long, so swapping
            ' them compiles and serializes without error but sends each under the other's element
            ' name.
            Dim results() As Object = Me.Invoke("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' CType of an Object to Boolean turns Nothing into False in VB, so an absent return
            ' element reads the same as a False reply.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_UpdateAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub

        ''' <summary>
        ''' Date is a value type, so oWhen is copied into the array as the call starts. Its Kind
        ''' travels with it and decides the offset written.
        ''' </summary>
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_UpdateOperationCompleted Is Nothing) Then
                Me.report__CycleTime_UpdateOperationCompleted = AddressOf Me.Onreport__CycleTime_UpdateOperationCompleted
            End If
            Me.InvokeAsync("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_UpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__CycleTime_UpdateCompleted with the Boolean reply as the first element of
        ''' Results, or with Error set on failure.
        ''' </summary>
        Private Sub Onreport__CycleTime_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_UpdateCompleted(Me, New report__CycleTime_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same inputs as report__CycleTime_Update and the same xs:dateTime rule for oWhen; only
        ''' the SOATorbeRia and element names differ. Sending an insert where an update was meant
        ''' reaches a different operation on the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' Builds the array in the same order as report__CycleTime_Update. Only the operation
            ' name string differs, and that string picks the insert action and element names.
            Dim results() As Object = Me.Invoke("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' Same Boolean conversion as the update call: a Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_InsertAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the insert; its outcome comes back only through
        ''' report__CycleTime_InsertCompleted, not through the update event.
        ''' </summary>
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_InsertOperationCompleted Is Nothing) Then
                Me.report__CycleTime_InsertOperationCompleted = AddressOf Me.Onreport__CycleTime_InsertOperationCompleted
            End If
            Me.InvokeAsync("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_InsertOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion for insert calls only; the Boolean reply and userState are forwarded
        ''' unchanged.
        ''' </summary>
        Private Sub Onreport__CycleTime_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_InsertCompleted(Me, New report__CycleTime_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only sCode and lCallID; the Boolean reply is converted exactly as in the update
        ''' and insert calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Delete", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Delete(ByVal sCode As String, ByVal lCallID As Long) As Boolean
            ' lCallID is sent as xs:long; the value is passed through as given, with no range or
            ' sign check.
            Dim results() As Object = Me.Invoke("report__CycleTime_Delete", New Object() {sCode, lCallID})
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long)
            Me.report__CycleTime_DeleteAsync(sCode, lCallID, Nothing)
        End Sub

        ''' <summary>
        ''' Same asynchronous pattern; completion raises report__CycleTime_DeleteCompleted.
        ''' </summary>
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            If (Me.report__CycleTime_DeleteOperationCompleted Is Nothing) Then
                Me.report__CycleTime_DeleteOperationCompleted = AddressOf Me.Onreport__CycleTime_DeleteOperationCompleted
            End If
            Me.InvokeAsync("report__CycleTime_Delete", New Object() {sCode, lCallID}, Me.report__CycleTime_DeleteOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the outcome of a delete call; a False result and an Error are separate cases
        ''' for handlers to check.
        ''' </summary>
        Private Sub Onreport__CycleTime_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_DeleteCompleted(Me, New report__CycleTime_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Two strings in, string out, like report__Dts_Request. Load and Request below take
        ''' identical inputs but go to different actions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Load(ByVal sCode As String, ByVal sWhat As String) As String
            ' The name string binds this call to the Load operation's metadata; using
            ' report__CycleTime_Request here would send the other action.
            Dim results() As Object = Me.Invoke("report__CycleTime_Load", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__CycleTime_LoadAsync(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the load call with the caller's userState, which comes back in
        ''' report__CycleTime_LoadCompleted.
        ''' </summary>
        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_LoadOperationCompleted Is Nothing) Then
                Me.report__CycleTime_LoadOperationCompleted = AddressOf Me.Onreport__CycleTime_LoadOperationCompleted
            End If
            Me.InvokeAsync("report__CycleTime_Load", New Object() {sCode, sWhat}, Me.report__CycleTime_LoadOperationCompleted, userState)
        End Sub

        Private Sub Onreport__CycleTime_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_LoadCompleted(Me, New report__CycleTime_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same signature as report__CycleTime_Load; only the action and wrapper element name tell
        ''' the two apart on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Packs sCode and sWhat in declared order for the report__CycleTime_Request operation.
            Dim results() As Object = Me.Invoke("report__CycleTime_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__CycleTime_RequestAsync(sCode, sWhat, Nothing)
        End Sub

        ''' <summary>
        ''' Asynchronous form of the request call, raising report__CycleTime_RequestCompleted when
        ''' the reply arrives.
        ''' </summary>
        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_RequestOperationCompleted Is Nothing) Then
                Me.report__CycleTime_RequestOperationCompleted = AddressOf Me.Onreport__CycleTime_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__CycleTime_Request", New Object() {sCode, sWhat}, Me.report__CycleTime_RequestOperationCompleted, userState)
        End Sub

        Private Sub Onreport__CycleTime_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_RequestCompleted(Me, New report__CycleTime_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' gmt_start and gmt_end are sent as xs:dateTime values under the same Kind rule given for
        ''' oWhen, and the range is sent as given with no ordering check. locs and centers are
        ''' single strings, so any list they carry must be packed by the caller in the form the
        ''' service expects. The reply is decoded from base64 into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Locations_by_Dispatch_Center", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Locations_by_Dispatch_Center(ByVal sCode As String, ByVal locs As String, ByVal centers As String, ByVal gmt_start As Date, ByVal gmt_end As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Five values in declared order; the two Date values are copied into the array, so
            ' later changes by the caller have no effect.
            Dim results() As Object = Me.Invoke("Locations_by_Dispatch_Center", New Object() {sCode, locs, centers, gmt_start, gmt_end})
            ' Gives the decoded bytes, or Nothing for a nil reply.
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub Locations_by_Dispatch_CenterAsync(ByVal sCode As String, ByVal locs As String, ByVal centers As String, ByVal gmt_start As Date, ByVal gmt_end As Date)
            Me.Locations_by_Dispatch_CenterAsync(sCode, locs, centers, gmt_start, gmt_end, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the locations call; the decoded bytes arrive in the first element of Results in
        ''' Locations_by_Dispatch_CenterCompleted.
        ''' </summary>
        Public Overloads Sub Locations_by_Dispatch_CenterAsync(ByVal sCode As String, ByVal locs As String, ByVal centers As String, ByVal gmt_start As Date, ByVal gmt_end As Date, ByVal userState As Object)
            If (Me.Locations_by_Dispatch_CenterOperationCompleted Is Nothing) Then
                Me.Locations_by_Dispatch_CenterOperationCompleted = AddressOf Me.OnLocations_by_Dispatch_CenterOperationCompleted
            End If
            Me.InvokeAsync("Locations_by_Dispatch_Center", New Object() {sCode, locs, centers, gmt_start, gmt_end}, Me.Locations_by_Dispatch_CenterOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for the locations call; it forwards the outcome only when a handler
        ''' is subscribed.
        ''' </summary>
        Private Sub OnLocations_by_Dispatch_CenterOperationCompleted(ByVal arg As Object)
            If (Not (Me.Locations_by_Dispatch_CenterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Locations_by_Dispatch_CenterCompleted(Me, New Locations_by_Dispatch_CenterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Call_ID is a Long serialized as xs:long under the element name Call_ID, which differs
        ''' from lCallID in the cycle-time calls. The element name follows this parameter exactly.
        ''' The reply is a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Event_Log", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log(ByVal sCode As String, ByVal Call_ID As Long) As String
            ' Packs sCode and Call_ID in declared order; Invoke pairs them with their element
            ' names by position.
            Dim results() As Object = Me.Invoke("report__Event_Log", New Object() {sCode, Call_ID})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long)
            Me.report__Event_LogAsync(sCode, Call_ID, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the event-log call; its userState comes back in report__Event_LogCompleted.
        ''' </summary>
        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            If (Me.report__Event_LogOperationCompleted Is Nothing) Then
                Me.report__Event_LogOperationCompleted = AddressOf Me.Onreport__Event_LogOperationCompleted
            End If
            Me.InvokeAsync("report__Event_Log", New Object() {sCode, Call_ID}, Me.report__Event_LogOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises report__Event_LogCompleted with the string reply, error, cancel flag and
        ''' userState as received.
        ''' </summary>
        Private Sub Onreport__Event_LogOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_LogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Event_LogCompleted(Me, New report__Event_LogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace
