Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_b
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI and both namespaces must match the service contract exactly. With the
        ''' Wrapped style, the arguments travel inside one element named after the operation, and
        ''' each parameter name below becomes a child element name. Renaming a parameter therefore
        ''' changes the request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Invoiced__Parts", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Invoiced__Parts(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' The string given to Invoke selects the method whose attributes describe the message,
            ' so it must equal this method's own name. The array must list the arguments in the
            ' declared parameter order, because they are matched to parameters by position.
            Dim results() As Object = Me.Invoke("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd})
            ' Element 0 of the results holds the return value. This operation has no ByRef
            ' parameters, so nothing follows it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. The completion handler then gets no state it
        ''' could use to tell this call apart from other calls of the same operation.
        ''' </summary>
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            ' Forwarding to the five-argument overload keeps the cached-callback setup and the
            ' InvokeAsync call in one place. A change to this operation's argument list then has
            ' to be made there and in the synchronous Invoiced__Parts only.
            Me.Invoiced__PartsAsync(sCode, sTech_ID, oStart, oEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Whatever object is given as userState comes back unchanged in the completion event's
        ''' UserState. Passing a distinct value per call, for example request numbers 1, 2 and 3,
        ''' lets one Invoiced__PartsCompleted handler match each result to the call that produced
        ''' it.
        ''' </summary>
        Public Overloads Sub Invoiced__PartsAsync(ByVal sCode As String, ByVal sTech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in the field. Every later
            ' call of this operation reuses that one instance instead of allocating a new one.
            If (Me.Invoiced__PartsOperationCompleted Is Nothing) Then
                ' The test and the assignment are not under a lock. If two threads make the first
                ' call at once, each may build a delegate. Both point to
                ' OnInvoiced__PartsOperationCompleted, so the completion path is the same
                ' whichever one ends up stored.
                Me.Invoiced__PartsOperationCompleted = AddressOf Me.OnInvoiced__PartsOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted through the synchronization
            ' context that was current when the call started, so a call begun on the Windows Forms
            ' UI thread reports back on that thread. The userState given here is the value
            ' CancelAsync takes to cancel this call.
            Me.InvokeAsync("Invoiced__Parts", New Object() {sCode, sTech_ID, oStart, oEnd}, Me.Invoiced__PartsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoiced__PartsCompletedEvent, tested below, is the hidden delegate field Visual Basic
        ''' declares behind the Invoiced__PartsCompleted event, and it is Nothing while no handler
        ''' is attached. This method runs once for each finished async call, whether that call
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnInvoiced__PartsOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the outcome is dropped, including any Error. An async
            ' call started before subscribing therefore finishes without any notice.
            If (Not (Me.Invoiced__PartsCompletedEvent) Is Nothing) Then
                ' The callback takes a single Object, so the InvokeCompletedEventArgs that the
                ' protocol built for this call arrives untyped. It must be cast back before its
                ' Results, Error, Cancelled and UserState can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed on unchanged. A handler has
                ' to check Error and Cancelled before it reads the result.
                RaiseEvent Invoiced__PartsCompleted(Me, New Invoiced__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns binary content, so its response element is base64Binary rather
        ''' than a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SFA_Analysis__Page1", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SFA_Analysis__Page1(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke blocks the calling thread until the response arrives or the Timeout property
            ' elapses. A SOAP fault from the service surfaces here as a SoapException and a
            ' transport failure as a WebException, so in those cases no result is returned at all.
            Dim results() As Object = Me.Invoke("SFA_Analysis__Page1", New Object() {sCode, sWhat})
            ' The cast must stay Byte() to match the declared base64Binary return. Callers receive
            ' bytes, not text, from this report.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Like every shorter starter in this class, this overload supplies Nothing as userState.
        ''' It relies on the three-argument overload below to set up the callback and issue the
        ''' request.
        ''' </summary>
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String)
            Me.SFA_Analysis__Page1Async(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' This follows the same pattern as the other async starters. The cached delegate is
        ''' assigned once, and each call then goes out through InvokeAsync with its own userState.
        ''' </summary>
        Public Overloads Sub SFA_Analysis__Page1Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The cached delegate field belongs to each proxy instance. Two reports objects
            ' therefore each build their own callback on first use, and a new instance starts with
            ' the field at Nothing.
            If (Me.SFA_Analysis__Page1OperationCompleted Is Nothing) Then
                Me.SFA_Analysis__Page1OperationCompleted = AddressOf Me.OnSFA_Analysis__Page1OperationCompleted
            End If
            ' The two-element array {sCode, sWhat} must stay in step with the synchronous
            ' SFA_Analysis__Page1 above, because both are serialized against the same method
            ' attributes and produce the same request element.
            Me.InvokeAsync("SFA_Analysis__Page1", New Object() {sCode, sWhat}, Me.SFA_Analysis__Page1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The same InvokeCompletedEventArgs shape arrives here for success, failure and
        ''' cancellation alike. Only its Error and Cancelled values tell the three outcomes apart.
        ''' </summary>
        Private Sub OnSFA_Analysis__Page1OperationCompleted(ByVal arg As Object)
            ' Without a subscriber to SFA_Analysis__Page1Completed, both the returned bytes and
            ' any error are discarded.
            If (Not (Me.SFA_Analysis__Page1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on rather than only element 0, so pulling the
                ' bytes out is left to the event args class. Error, Cancelled and UserState go
                ' through exactly as received.
                RaiseEvent SFA_Analysis__Page1Completed(Me, New SFA_Analysis__Page1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Digital_Report has the same shape as SFA_Analysis__Page1, with two strings in
        ''' and base64Binary bytes out, but its own action URI and operation name. The Invoke name
        ''' string, the attribute and the method name all have to agree, because changing one alone
        ''' makes Invoke look up another method's description.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Digital_Report", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Digital_Report(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' With sCode = "X" and sWhat = "Y", the request's wrapper element
            ' report__Digital_Report carries the child elements sCode and sWhat holding "X" and
            ' "Y", in that order.
            Dim results() As Object = Me.Invoke("report__Digital_Report", New Object() {sCode, sWhat})
            ' results(0) has already been decoded from base64 text into a Byte array by the XML
            ' serializer, as directed by the base64Binary data type on the return value.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Digital_ReportAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Nothing is forwarded as userState, so a handler cannot tell this request apart from
            ' any other report__Digital_Report request started the same way.
            Me.report__Digital_ReportAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation has its own cached delegate field and its own completion method.
        ''' Completions of report__Digital_Report therefore only ever reach
        ''' report__Digital_ReportCompleted handlers, never those of other operations on the same
        ''' proxy.
        ''' </summary>
        Public Overloads Sub report__Digital_ReportAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Digital_ReportOperationCompleted Is Nothing) Then
                Me.report__Digital_ReportOperationCompleted = AddressOf Me.Onreport__Digital_ReportOperationCompleted
            End If
            ' This call returns as soon as the request has been started, and the bytes reach the
            ' caller only through report__Digital_ReportCompleted.
            Me.InvokeAsync("report__Digital_Report", New Object() {sCode, sWhat}, Me.report__Digital_ReportOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Digital_ReportOperationCompleted(ByVal arg As Object)
            ' RaiseEvent already does nothing when the event field is Nothing. This test only
            ' skips the cast and the allocation of the event args when nobody is listening.
            If (Not (Me.report__Digital_ReportCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me is passed as sender, so one handler attached to several reports proxies can
                ' tell which proxy finished.
                RaiseEvent report__Digital_ReportCompleted(Me, New report__Digital_ReportCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Marketing, report__Marketing_v2 and report__Marketing_v3 are separate operations
        ''' with separate action URIs. Calling one never falls back to another.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing(ByVal sCode As String, ByVal sWhat As String) As String
            ' Unlike report__Marketing_v3, which returns bytes, this operation and
            ' report__Marketing_v2 return their result as a String. Switching between them changes
            ' what callers must do with the value.
            Dim results() As Object = Me.Invoke("report__Marketing", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Callers that need to tell two concurrent report__Marketing requests apart should use the
        ''' three-argument overload, because this one always sends Nothing as userState.
        ''' </summary>
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__MarketingAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__MarketingAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__MarketingOperationCompleted Is Nothing) Then
                Me.report__MarketingOperationCompleted = AddressOf Me.Onreport__MarketingOperationCompleted
            End If
            ' The arguments are boxed into a new Object array on every call. The values sent are
            ' therefore those held at the moment of this call, even if the caller's variables
            ' change before completion.
            Me.InvokeAsync("report__Marketing", New Object() {sCode, sWhat}, Me.report__MarketingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This method raises report__MarketingCompleted only for calls started through
        ''' report__MarketingAsync. The synchronous report__Marketing never passes through here.
        ''' </summary>
        Private Sub Onreport__MarketingOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__MarketingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args are rebuilt from the four parts of invokeArgs, in the order
                ' Results, Error, Cancelled, UserState. Any change to the event args constructor
                ' must keep that order.
                RaiseEvent report__MarketingCompleted(Me, New report__MarketingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only the action URI and operation name set this apart from report__Marketing. Parameters
        ''' and return type are identical, so a call to the wrong one compiles without complaint and
        ''' goes to a different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing_v2(ByVal sCode As String, ByVal sWhat As String) As String
            ' The Invoke name "report__Marketing_v2" must match this method's name exactly,
            ' otherwise the attributes of another method, or none, would be used to build the
            ' request.
            Dim results() As Object = Me.Invoke("report__Marketing_v2", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with Nothing as userState. Completion still arrives through
            ' report__Marketing_v2Completed, but its UserState is Nothing.
            Me.report__Marketing_v2Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Marketing_v2Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Only the first report__Marketing_v2Async call on this proxy assigns the field, and
            ' every later call skips straight to InvokeAsync with the stored delegate.
            If (Me.report__Marketing_v2OperationCompleted Is Nothing) Then
                Me.report__Marketing_v2OperationCompleted = AddressOf Me.Onreport__Marketing_v2OperationCompleted
            End If
            ' The array here and in the synchronous report__Marketing_v2 must list sCode then
            ' sWhat, because Wrapped style names each child element after the parameter in that
            ' position.
            Me.InvokeAsync("report__Marketing_v2", New Object() {sCode, sWhat}, Me.report__Marketing_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Marketing_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As in every completion method in this class, Results is handed over whole and is
                ' not inspected or converted before the event is raised.
                RaiseEvent report__Marketing_v2Completed(Me, New report__Marketing_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Moving a caller from report__Marketing_v2 to this operation changes the result type from
        ''' String to Byte(), because of the base64Binary data type on the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Marketing_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Marketing_v3(ByVal sCode As String, ByVal sWhat As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' This is the same two-string request as report__Marketing and report__Marketing_v2,
            ' sent under its own operation name and action URI.
            Dim results() As Object = Me.Invoke("report__Marketing_v3", New Object() {sCode, sWhat})
            ' The Byte() cast matches the base64Binary return declared on this method. A String
            ' cast here would not fit what the serializer produces for that data type.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String)
            ' Nothing becomes the userState, so this request cannot be told apart in
            ' report__Marketing_v3Completed from other requests started through this overload.
            Me.report__Marketing_v3Async(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub report__Marketing_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Marketing_v3OperationCompleted Is Nothing) Then
                Me.report__Marketing_v3OperationCompleted = AddressOf Me.Onreport__Marketing_v3OperationCompleted
            End If
            ' The request is started on the thread that makes this call, and the result is posted
            ' back through that thread's synchronization context once it arrives.
            Me.InvokeAsync("report__Marketing_v3", New Object() {sCode, sWhat}, Me.report__Marketing_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Marketing_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Marketing_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' report__Marketing_v3CompletedEventArgs receives the raw Results array, so
                ' whatever reads the bytes does so from element 0 of that array.
                RaiseEvent report__Marketing_v3Completed(Me, New report__Marketing_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Tech_Shift takes two strings, a Date and an Integer. dStart is serialized as an
        ''' XML dateTime, so its time of day is sent along with it: Date.Today sends midnight, while
        ''' Now sends the current time.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' The arguments are sCode, sLoc, dStart, iMod in that order, the same four-argument
            ' shape used by report__TechLS_Shift, report__Tech_Shift_v2 and report__LS_Shift_v2.
            Dim results() As Object = Me.Invoke("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod})
            ' Only element 0 is read. With four input parameters and no ByRef ones, the results
            ' array carries just the one return value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            ' Nothing is forwarded as userState. Results of concurrent calls made through this
            ' overload arrive in report__Tech_ShiftCompleted with no state to separate them.
            Me.report__Tech_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_ShiftOperationCompleted Is Nothing) Then
                Me.report__Tech_ShiftOperationCompleted = AddressOf Me.Onreport__Tech_ShiftOperationCompleted
            End If
            ' As an example, sCode "A", sLoc "B", dStart 1 March at 08:00 and iMod 3 produce a
            ' report__Tech_Shift element with four children in exactly that order.
            Me.InvokeAsync("report__Tech_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_ShiftOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is reached only for report__Tech_ShiftAsync calls. Each call arrives here once,
        ''' through the context that was current when it started.
        ''' </summary>
        Private Sub Onreport__Tech_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_ShiftCompleted(Me, New report__Tech_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__TechLS_Shift has exactly the signature of report__Tech_Shift, but it is a
        ''' distinct operation with its own action URI. Picking the wrong method sends the same four
        ''' values to a different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__TechLS_Shift", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__TechLS_Shift(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' The four values go out as sCode, sLoc, dStart, iMod. iMod is boxed as an Integer and
            ' serialized as an XML int.
            Dim results() As Object = Me.Invoke("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__TechLS_ShiftAsync(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other starters, this one assigns its delegate field once and reuses it for
        ''' every later report__TechLS_Shift request on the same proxy.
        ''' </summary>
        Public Overloads Sub report__TechLS_ShiftAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__TechLS_ShiftOperationCompleted Is Nothing) Then
                Me.report__TechLS_ShiftOperationCompleted = AddressOf Me.Onreport__TechLS_ShiftOperationCompleted
            End If
            Me.InvokeAsync("report__TechLS_Shift", New Object() {sCode, sLoc, dStart, iMod}, Me.report__TechLS_ShiftOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no handler attached to report__TechLS_ShiftCompleted, both the result string and
        ''' any error of the finished call are dropped here.
        ''' </summary>
        Private Sub Onreport__TechLS_ShiftOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__TechLS_ShiftCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__TechLS_ShiftCompleted(Me, New report__TechLS_ShiftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Tech_Shift_v2 keeps the four-argument shape of report__Tech_Shift. Only the
        ''' operation name and action URI differ, so both calls look the same to the compiler.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' The argument array has four entries, indices 0 to 3, and each matches one parameter
            ' of this method in declared order.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            Me.report__Tech_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels to report__Tech_Shift_v2Completed unchanged, and it is also the value
        ''' CancelAsync needs to cancel this particular request.
        ''' </summary>
        Public Overloads Sub report__Tech_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift_v2OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v2OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Tech_Shift_v2", New Object() {sCode, sLoc, dStart, iMod}, Me.report__Tech_Shift_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback follows the same pattern as the others: check for subscribers, cast the
        ''' untyped argument, then raise the operation's own completion event.
        ''' </summary>
        Private Sub Onreport__Tech_Shift_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tech_Shift_v2Completed(Me, New report__Tech_Shift_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Tech_Shift_v3 extends the four-argument shape with a fifth Boolean,
        ''' Ignore_Voids. It is serialized as an XML boolean element named Ignore_Voids after the
        ''' iMod element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v3(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean) As String
            ' Ignore_Voids sits last in the array because it is the last parameter here. The array
            ' order must always track this method's own signature.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids})
            ' The return value is read from results(0) and returned as a String, just like the
            ' earlier shift operations.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean)
            ' Ignore_Voids is passed before Nothing so the six-argument overload receives it in
            ' its fifth position and userState in its sixth.
            Me.report__Tech_Shift_v3Async(sCode, sLoc, dStart, iMod, Ignore_Voids, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift_v3Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.report__Tech_Shift_v3OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v3OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v3OperationCompleted
            End If
            ' The five-value array must stay identical to the one in the synchronous
            ' report__Tech_Shift_v3. Leaving out Ignore_Voids here would send a request without
            ' that element.
            Me.InvokeAsync("report__Tech_Shift_v3", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids}, Me.report__Tech_Shift_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The constructor arguments come straight from invokeArgs, so
                ' report__Tech_Shift_v3Completed handlers see the same Error and Cancelled values
                ' the protocol recorded.
                RaiseEvent report__Tech_Shift_v3Completed(Me, New report__Tech_Shift_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Tech_Shift_v4 has nine inputs: the five of report__Tech_Shift_v3 followed by
        ''' First, Remaining, Timer_Reset and New_Day_Mod.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift_v4", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift_v4(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal Timer_Reset As Boolean, ByVal New_Day_Mod As Integer) As String
            ' The nine values follow this signature: sCode, sLoc, dStart, iMod, Ignore_Voids,
            ' First, Remaining, Timer_Reset, New_Day_Mod. Swapping two Integer or two Boolean
            ' entries still type-checks but sends values under the wrong element names.
            Dim results() As Object = Me.Invoke("report__Tech_Shift_v4", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids, First, Remaining, Timer_Reset, New_Day_Mod})
            ' Even with nine inputs there is one return value, a String, and it is always at index
            ' 0 of the results.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift_v4Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal Timer_Reset As Boolean, ByVal New_Day_Mod As Integer)
            ' All nine values plus Nothing are forwarded, so this overload adds no default values
            ' of its own. Every parameter must be supplied by the caller.
            Me.report__Tech_Shift_v4Async(sCode, sLoc, dStart, iMod, Ignore_Voids, First, Remaining, Timer_Reset, New_Day_Mod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift_v4Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer, ByVal Ignore_Voids As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal Timer_Reset As Boolean, ByVal New_Day_Mod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift_v4OperationCompleted Is Nothing) Then
                Me.report__Tech_Shift_v4OperationCompleted = AddressOf Me.Onreport__Tech_Shift_v4OperationCompleted
            End If
            ' In this array, iMod sits at index 3, Ignore_Voids at 4, First at 5, Remaining at 6,
            ' Timer_Reset at 7 and New_Day_Mod at 8. The synchronous call uses the same layout.
            Me.InvokeAsync("report__Tech_Shift_v4", New Object() {sCode, sLoc, dStart, iMod, Ignore_Voids, First, Remaining, Timer_Reset, New_Day_Mod}, Me.report__Tech_Shift_v4OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift_v4OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift_v4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers of report__Tech_Shift_v4Completed get the String result inside Results,
                ' with the nine inputs not echoed back.
                RaiseEvent report__Tech_Shift_v4Completed(Me, New report__Tech_Shift_v4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Although Run_Test is a Sub, Invoke still waits for the response. A fault from the
        ''' service still raises an exception here even though no value is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Run_Test", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Run_Test()
            ' New Object(-1) {} is an empty array, because an upper bound of -1 gives zero
            ' elements. This is how an operation without parameters is invoked, and the request
            ' still carries an empty wrapper element.
            Me.Invoke("Run_Test", New Object(-1) {})
        End Sub
        
        Public Overloads Sub Run_TestAsync()
            ' With no arguments to forward, the only value passed on is Nothing as userState.
            Me.Run_TestAsync(Nothing)
        End Sub
        
        Public Overloads Sub Run_TestAsync(ByVal userState As Object)
            ' Run_TestOperationCompleted is cached like every other operation's delegate, even
            ' though the call carries no parameters.
            If (Me.Run_TestOperationCompleted Is Nothing) Then
                Me.Run_TestOperationCompleted = AddressOf Me.OnRun_TestOperationCompleted
            End If
            ' The empty argument array is passed here as well. Only the completion callback and
            ' the userState distinguish one Run_Test call from another.
            Me.InvokeAsync("Run_Test", New Object(-1) {}, Me.Run_TestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion of Run_TestAsync arrives here, and Run_TestCompleted is the only way an async
        ''' caller learns that the test call ended or failed.
        ''' </summary>
        Private Sub OnRun_TestOperationCompleted(ByVal arg As Object)
            If (Not (Me.Run_TestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Run_Test returns nothing, so completion uses plain AsyncCompletedEventArgs with
                ' no Results. Error and Cancelled are the only outcome a handler can inspect.
                RaiseEvent Run_TestCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Tech_Shift__Total adds an end date, dEnd, to the shift arguments. Both dates are
        ''' sent as XML dateTime values, time of day included.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift__Total", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift__Total(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer) As String
            ' The array order is sCode, sLoc, dStart, dEnd, iMod. dEnd sits between the two dates'
            ' partner values and iMod, matching the signature.
            Dim results() As Object = Me.Invoke("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod})
            ' The String result is the only output; the dates and the other inputs are not
            ' returned.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer)
            ' The five inputs are forwarded unchanged, with Nothing added as the sixth argument
            ' for userState.
            Me.report__Tech_Shift__TotalAsync(sCode, sLoc, dStart, dEnd, iMod, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift__TotalAsync(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal userState As Object)
            If (Me.report__Tech_Shift__TotalOperationCompleted Is Nothing) Then
                Me.report__Tech_Shift__TotalOperationCompleted = AddressOf Me.Onreport__Tech_Shift__TotalOperationCompleted
            End If
            ' For example, dStart 1 March and dEnd 7 March go out in positions 2 and 3 of the
            ' array, followed by iMod in position 4.
            Me.InvokeAsync("report__Tech_Shift__Total", New Object() {sCode, sLoc, dStart, dEnd, iMod}, Me.report__Tech_Shift__TotalOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift__TotalOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift__TotalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged to
                ' report__Tech_Shift__TotalCompleted.
                RaiseEvent report__Tech_Shift__TotalCompleted(Me, New report__Tech_Shift__TotalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__Tech_Shift__Total_v2 takes ten inputs. Timer_Reset comes sixth and Ignore_Voids
        ''' last, which differs from the order used by report__Tech_Shift_v4.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tech_Shift__Total_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tech_Shift__Total_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal Timer_Reset As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal New_Day_Mod As Integer, ByVal Ignore_Voids As Boolean) As String
            ' The array mirrors this method's own parameter order, not the order of
            ' report__Tech_Shift_v4. Copying an argument list between the two would put Boolean
            ' and Integer values under the wrong elements.
            Dim results() As Object = Me.Invoke("report__Tech_Shift__Total_v2", New Object() {sCode, sLoc, dStart, dEnd, iMod, Timer_Reset, First, Remaining, New_Day_Mod, Ignore_Voids})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tech_Shift__Total_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal Timer_Reset As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal New_Day_Mod As Integer, ByVal Ignore_Voids As Boolean)
            ' The ten values are forwarded in declared order with Nothing appended, so the
            ' eleven-argument overload receives userState last.
            Me.report__Tech_Shift__Total_v2Async(sCode, sLoc, dStart, dEnd, iMod, Timer_Reset, First, Remaining, New_Day_Mod, Ignore_Voids, Nothing)
        End Sub
        
        Public Overloads Sub report__Tech_Shift__Total_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal iMod As Integer, ByVal Timer_Reset As Boolean, ByVal First As Integer, ByVal Remaining As Integer, ByVal New_Day_Mod As Integer, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.report__Tech_Shift__Total_v2OperationCompleted Is Nothing) Then
                ' This delegate field is separate from the one used by report__Tech_Shift__Total,
                ' so the two operations complete through different methods and different events.
                Me.report__Tech_Shift__Total_v2OperationCompleted = AddressOf Me.Onreport__Tech_Shift__Total_v2OperationCompleted
            End If
            ' The async array must list the same ten values in the same order as the synchronous
            ' call above. Both build the same request.
            Me.InvokeAsync("report__Tech_Shift__Total_v2", New Object() {sCode, sLoc, dStart, dEnd, iMod, Timer_Reset, First, Remaining, New_Day_Mod, Ignore_Voids}, Me.report__Tech_Shift__Total_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tech_Shift__Total_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Tech_Shift__Total_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives Me as sender and the call's own UserState, so several
                ' concurrent Total_v2 requests can be told apart only when callers gave each one a
                ' distinct userState.
                RaiseEvent report__Tech_Shift__Total_v2Completed(Me, New report__Tech_Shift__Total_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' report__LS_Shift_v2 uses the four-argument shift shape, sCode, sLoc, dStart and iMod,
        ''' under its own operation name and action URI.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__LS_Shift_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__LS_Shift_v2(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer) As String
            ' The result is cast to String. A non-string return from this operation would fail at
            ' this cast rather than later.
            Dim results() As Object = Me.Invoke("report__LS_Shift_v2", New Object() {sCode, sLoc, dStart, iMod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__LS_Shift_v2Async(ByVal sCode As String, ByVal sLoc As String, ByVal dStart As Date, ByVal iMod As Integer)
            ' This overload forwards Nothing as userState, so the completion handler receives no
            ' state for this call.
            Me.report__LS_Shift_v2Async(sCode, sLoc, dStart, iMod, Nothing)
        End Sub
        
    End Class
    
End Namespace
