' Client proxy that calls a set of SOAP report and event-log operations over HTTP, offering each
' one as a blocking function plus a pair of event-based asynchronous overloads. A blocking call
' puts its arguments into an object array in declared order, passes it with the operation name to
' the inherited Invoke, and casts the first element of the returned array to the declared type. An
' asynchronous call caches a completion delegate the first time it is used, then starts
' InvokeAsync. When the reply arrives, the matching private handler wraps the results, error,
' cancellation flag and caller token in a typed event-args object and raises the matching
' Completed event. The only per-instance state used here is those cached delegates and the event
' handler lists.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_b
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean)
            ' Forwards Nothing as the token, so the Completed handler sees UserState as Nothing.
            ' Callers that run several of these calls at once on one proxy should use the next
            ' overload so they can tell the replies apart.
            Me.report__Account_Compare_v3Async(sCode, sWhat, oProjected, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__Account_Compare_v3Async(ByVal sCode As String, ByVal sWhat As String, ByVal oProjected As Boolean, ByVal userState As Object)
            ' The completion delegate is built once per proxy instance and reused by every later
            ' call of this operation. The test stops repeated calls from creating a new delegate
            ' each time.
            If (Me.report__Account_Compare_v3OperationCompleted Is Nothing) Then
                Me.report__Account_Compare_v3OperationCompleted = AddressOf Me.Onreport__Account_Compare_v3OperationCompleted
            End If
            ' Returns at once while the request goes out in the background. The reply is passed
            ' back through the synchronization context captured at this call, so under a UI
            ' context the Completed event fires on the calling thread. The three values must stay
            ' in this order, because they become the wrapped request's child elements in sequence.
            Me.InvokeAsync("report__Account_Compare_v3", New Object() {sCode, sWhat, oProjected}, Me.report__Account_Compare_v3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished asynchronous call of this operation. arg is the
        ''' InvokeCompletedEventArgs object built by InvokeAsync, which is why a plain CType cast is
        ''' enough.
        ''' </summary>
        Private Sub Onreport__Account_Compare_v3OperationCompleted(ByVal arg As Object)
            ' Reads the hidden delegate field that VB creates for the Completed event. The
            ' event-args object is built only when at least one handler is attached; with no
            ' handler, the reply, including any error, is dropped without notice.
            If (Not (Me.report__Account_Compare_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failures are not thrown here. A transport error or SOAP fault travels in
                ' invokeArgs.Error, and a cancelled call sets Cancelled, so handlers must check
                ' both before they read the result.
                RaiseEvent report__Account_Compare_v3Completed(Me, New report__Account_Compare_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Commissions_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Commissions_Request(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String) As String
            ' Blocks until the reply arrives. Invoke finds this method by the name string, so the
            ' string must match the function name exactly. It reads the SOAP action and namespaces
            ' from the attribute above, sends the values as child elements in array order, and
            ' throws on a SOAP fault or HTTP failure instead of returning.
            Dim results() As Object = Me.Invoke("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll})
            ' Element 0 is the unwrapped return value taken from the response wrapper; any out
            ' parameters would come after it, and this operation has none.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String)
            ' Same pattern as the other forwarding overloads: the caller gets no token back, so
            ' the only way to match a reply to its request is the order of completion.
            Me.report__Commissions_RequestAsync(sCode, sWhat, sPayroll, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__Commissions_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal sPayroll As String, ByVal userState As Object)
            ' Each operation keeps its own cached delegate. Reusing another operation's delegate
            ' would raise the wrong Completed event with the wrong event-args type.
            If (Me.report__Commissions_RequestOperationCompleted Is Nothing) Then
                Me.report__Commissions_RequestOperationCompleted = AddressOf Me.Onreport__Commissions_RequestOperationCompleted
            End If
            ' sPayroll is sent third, matching its position in the blocking version. Reordering
            ' either array alone would send values under the wrong element names.
            Me.InvokeAsync("report__Commissions_Request", New Object() {sCode, sWhat, sPayroll}, Me.report__Commissions_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Commissions_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Commissions_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args take the raw Results array, so the string reply is still at
                ' index 0 inside it, just as in the blocking call.
                RaiseEvent report__Commissions_RequestCompleted(Me, New report__Commissions_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__paysummary_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__paysummary_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Worked case: calling with values a and b sends a report__paysummary_Request wrapper
            ' holding sCode = a, then sWhat = b. The string inside the response wrapper comes back
            ' as results(0).
            Dim results() As Object = Me.Invoke("report__paysummary_Request", New Object() {sCode, sWhat})
            ' If the response has no return element, results(0) is Nothing, and CType to String
            ' yields Nothing rather than failing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__paysummary_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__paysummary_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Each proxy instance carries its own cache, so two proxies never share a completion
            ' delegate or its event subscribers.
            If (Me.report__paysummary_RequestOperationCompleted Is Nothing) Then
                Me.report__paysummary_RequestOperationCompleted = AddressOf Me.Onreport__paysummary_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__paysummary_Request", New Object() {sCode, sWhat}, Me.report__paysummary_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__paysummary_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__paysummary_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context captured when the call started, not on the thread that
                ' received the HTTP response.
                RaiseEvent report__paysummary_RequestCompleted(Me, New report__paysummary_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Update(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' The two Long values are serialized as 64-bit integers and oWhen as an xsd dateTime.
            ' Because Date is a value type, this call cannot send Nothing for the time.
            Dim results() As Object = Me.Invoke("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            ' CType to Boolean unboxes the deserialized reply; a missing return element arrives as
            ' Nothing, which converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_UpdateAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_UpdateAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_UpdateOperationCompleted Is Nothing) Then
                Me.report__CycleTime_UpdateOperationCompleted = AddressOf Me.Onreport__CycleTime_UpdateOperationCompleted
            End If
            ' The array must list the same five values, in the same order, as the blocking
            ' version, since both reach the same wire operation.
            Me.InvokeAsync("report__CycleTime_Update", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Boolean outcome from the event args, which wrap the same
                ' Results array the blocking call would have returned.
                RaiseEvent report__CycleTime_UpdateCompleted(Me, New report__CycleTime_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Insert(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date) As Boolean
            ' Same shape as report__CycleTime_Update; only the operation name and SOAP action
            ' differ. The name string is what decides which server operation runs, so copying
            ' between the two must change it too.
            Dim results() As Object = Me.Invoke("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date)
            Me.report__CycleTime_InsertAsync(sCode, lCallID, iAmt, sWho, oWhen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_InsertAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal iAmt As Long, ByVal sWho As String, ByVal oWhen As Date, ByVal userState As Object)
            If (Me.report__CycleTime_InsertOperationCompleted Is Nothing) Then
                Me.report__CycleTime_InsertOperationCompleted = AddressOf Me.Onreport__CycleTime_InsertOperationCompleted
            End If
            ' Starts the insert in the background. Calling this overload again before the first
            ' call finishes reuses the same cached delegate, and each reply raises its own
            ' Completed event.
            Me.InvokeAsync("report__CycleTime_Insert", New Object() {sCode, lCallID, iAmt, sWho, oWhen}, Me.report__CycleTime_InsertOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_InsertCompleted(Me, New report__CycleTime_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Delete", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Delete(ByVal sCode As String, ByVal lCallID As Long) As Boolean
            ' Worked case: an lCallID of 42 with some code c sends a wrapper carrying sCode = c
            ' and lCallID = 42. The Boolean in the reply is returned as results(0).
            Dim results() As Object = Me.Invoke("report__CycleTime_Delete", New Object() {sCode, lCallID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long)
            Me.report__CycleTime_DeleteAsync(sCode, lCallID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_DeleteAsync(ByVal sCode As String, ByVal lCallID As Long, ByVal userState As Object)
            If (Me.report__CycleTime_DeleteOperationCompleted Is Nothing) Then
                Me.report__CycleTime_DeleteOperationCompleted = AddressOf Me.Onreport__CycleTime_DeleteOperationCompleted
            End If
            ' Only the code and the identifier are sent; the delete takes no time or user values,
            ' unlike the insert and update calls.
            Me.InvokeAsync("report__CycleTime_Delete", New Object() {sCode, lCallID}, Me.report__CycleTime_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If the proxy is disposed or the call is cancelled, Cancelled is set in the event
                ' args rather than an exception reaching this handler.
                RaiseEvent report__CycleTime_DeleteCompleted(Me, New report__CycleTime_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Load(ByVal sCode As String, ByVal sWhat As String) As String
            ' Takes the same two string inputs as report__CycleTime_Request but goes to a
            ' different SOAP action, so the two must not be swapped.
            Dim results() As Object = Me.Invoke("report__CycleTime_Load", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__CycleTime_LoadAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_LoadAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_LoadOperationCompleted Is Nothing) Then
                Me.report__CycleTime_LoadOperationCompleted = AddressOf Me.Onreport__CycleTime_LoadOperationCompleted
            End If
            ' userState comes back unchanged as UserState in the Completed event args, which lets
            ' one handler serve several pending loads.
            Me.InvokeAsync("report__CycleTime_Load", New Object() {sCode, sWhat}, Me.report__CycleTime_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_LoadCompleted(Me, New report__CycleTime_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__CycleTime_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__CycleTime_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Returns the service's string reply as is; no parsing or checking is done on the
            ' client side.
            Dim results() As Object = Me.Invoke("report__CycleTime_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__CycleTime_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__CycleTime_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__CycleTime_RequestOperationCompleted Is Nothing) Then
                Me.report__CycleTime_RequestOperationCompleted = AddressOf Me.Onreport__CycleTime_RequestOperationCompleted
            End If
            ' Shares the inherited HTTP settings of this proxy, such as URL and timeout, with
            ' every other call made through the same instance.
            Me.InvokeAsync("report__CycleTime_Request", New Object() {sCode, sWhat}, Me.report__CycleTime_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__CycleTime_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__CycleTime_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__CycleTime_RequestCompleted(Me, New report__CycleTime_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Locations_by_Dispatch_Center", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Locations_by_Dispatch_Center(ByVal sCode As String, ByVal locs As String, ByVal centers As String, ByVal gmt_start As Date, ByVal gmt_end As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The reply element holds base64 text, which XmlSerializer decodes into a byte array
            ' because of the base64Binary data type on the return value. gmt_start and gmt_end are
            ' sent as given, with no time-zone conversion in this method.
            Dim results() As Object = Me.Invoke("Locations_by_Dispatch_Center", New Object() {sCode, locs, centers, gmt_start, gmt_end})
            ' The cast succeeds only because the serializer has already produced a Byte array. A
            ' missing return element gives Nothing, not an empty array.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Locations_by_Dispatch_CenterAsync(ByVal sCode As String, ByVal locs As String, ByVal centers As String, ByVal gmt_start As Date, ByVal gmt_end As Date)
            Me.Locations_by_Dispatch_CenterAsync(sCode, locs, centers, gmt_start, gmt_end, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Locations_by_Dispatch_CenterAsync(ByVal sCode As String, ByVal locs As String, ByVal centers As String, ByVal gmt_start As Date, ByVal gmt_end As Date, ByVal userState As Object)
            If (Me.Locations_by_Dispatch_CenterOperationCompleted Is Nothing) Then
                Me.Locations_by_Dispatch_CenterOperationCompleted = AddressOf Me.OnLocations_by_Dispatch_CenterOperationCompleted
            End If
            ' The five values are captured into the array at call time, so changing the caller's
            ' variables afterwards does not alter the request already started.
            Me.InvokeAsync("Locations_by_Dispatch_Center", New Object() {sCode, locs, centers, gmt_start, gmt_end}, Me.Locations_by_Dispatch_CenterOperationCompleted, userState)
        End Sub
        
        Private Sub OnLocations_by_Dispatch_CenterOperationCompleted(ByVal arg As Object)
            If (Not (Me.Locations_by_Dispatch_CenterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded byte array is inside invokeArgs.Results at index 0 when the event
                ' args are built.
                RaiseEvent Locations_by_Dispatch_CenterCompleted(Me, New Locations_by_Dispatch_CenterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Event_Log", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log(ByVal sCode As String, ByVal Call_ID As Long) As String
            ' Call_ID is the only selector besides sCode; the service reply comes back as a single
            ' string.
            Dim results() As Object = Me.Invoke("report__Event_Log", New Object() {sCode, Call_ID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long)
            Me.report__Event_LogAsync(sCode, Call_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__Event_LogAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            If (Me.report__Event_LogOperationCompleted Is Nothing) Then
                Me.report__Event_LogOperationCompleted = AddressOf Me.Onreport__Event_LogOperationCompleted
            End If
            ' Like every asynchronous overload here, this one never throws for server-side
            ' failures; those appear only through the Completed event.
            Me.InvokeAsync("report__Event_Log", New Object() {sCode, Call_ID}, Me.report__Event_LogOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_LogOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_LogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Event_LogCompleted(Me, New report__Event_LogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Event_Log__By_Tech_ID", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucEvent_Log()
            ' The reply is an XML array whose items are deserialized into strucEvent_Log values.
            ' The array-item attribute on the return value controls how each item element maps to
            ' that type.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd})
            ' The cast is to the array type as a whole; an empty array in the response gives a
            ' zero-length array, and a missing one gives Nothing.
            Return CType(results(0),strucEvent_Log())
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date)
            Me.report__Event_Log__By_Tech_IDAsync(sCode, Tech_ID, oStart, oEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__Event_Log__By_Tech_IDAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.report__Event_Log__By_Tech_IDOperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_IDOperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_IDOperationCompleted
            End If
            ' oStart and oEnd are sent in that order. This method does not check that the start
            ' comes before the end.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID", New Object() {sCode, Tech_ID, oStart, oEnd}, Me.report__Event_Log__By_Tech_IDOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_Log__By_Tech_IDOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_IDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Event_Log__By_Tech_IDCompleted(Me, New report__Event_Log__By_Tech_IDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Event_Log__By_Tech_ID_2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Event_Log__By_Tech_ID_2(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Gap_Time and Gap_Time__IncludeQuotes are passed through unchanged. No range check is
            ' applied, so any Integer, including zero or negatives, reaches the service.
            Dim results() As Object = Me.Invoke("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            ' As with the other base64 replies, the bytes arrive already decoded, and the caller
            ' receives them without further interpretation.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            Me.report__Event_Log__By_Tech_ID_2Async(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub report__Event_Log__By_Tech_ID_2Async(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            If (Me.report__Event_Log__By_Tech_ID_2OperationCompleted Is Nothing) Then
                Me.report__Event_Log__By_Tech_ID_2OperationCompleted = AddressOf Me.Onreport__Event_Log__By_Tech_ID_2OperationCompleted
            End If
            ' The six values must match the blocking version's order. Gap_Time is sent as an xsd
            ' int and the flag as an xsd boolean.
            Me.InvokeAsync("report__Event_Log__By_Tech_ID_2", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.report__Event_Log__By_Tech_ID_2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Event_Log__By_Tech_ID_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Event_Log__By_Tech_ID_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Event_Log__By_Tech_ID_2Completed(Me, New report__Event_Log__By_Tech_ID_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Event_Log__Tech_Data", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__Tech_Data(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Ignore_Voids is sent last, as an xsd boolean. Apart from that flag, the request
            ' carries the same four values as the by-tech event log calls.
            Dim results() As Object = Me.Invoke("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids})
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean)
            Me.Event_Log__Tech_DataAsync(sCode, Tech_ID, oStart, oEnd, Ignore_Voids, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Event_Log__Tech_DataAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Ignore_Voids As Boolean, ByVal userState As Object)
            If (Me.Event_Log__Tech_DataOperationCompleted Is Nothing) Then
                Me.Event_Log__Tech_DataOperationCompleted = AddressOf Me.OnEvent_Log__Tech_DataOperationCompleted
            End If
            ' Starts the request and returns. Any reply or error is delivered only to handlers
            ' attached to Event_Log__Tech_DataCompleted before completion.
            Me.InvokeAsync("Event_Log__Tech_Data", New Object() {sCode, Tech_ID, oStart, oEnd, Ignore_Voids}, Me.Event_Log__Tech_DataOperationCompleted, userState)
        End Sub
        
        Private Sub OnEvent_Log__Tech_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__Tech_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Event_Log__Tech_DataCompleted(Me, New Event_Log__Tech_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Event_Log__By_Tech_ID__E2E", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__By_Tech_ID__E2E(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Takes exactly the same six arguments, in the same order, as
            ' report__Event_Log__By_Tech_ID_2. Only the operation name and action differ, so the
            ' name string alone selects which server operation runs.
            Dim results() As Object = Me.Invoke("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes})
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean)
            Me.Event_Log__By_Tech_ID__E2EAsync(sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Event_Log__By_Tech_ID__E2EAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal Gap_Time As Integer, ByVal Gap_Time__IncludeQuotes As Boolean, ByVal userState As Object)
            If (Me.Event_Log__By_Tech_ID__E2EOperationCompleted Is Nothing) Then
                Me.Event_Log__By_Tech_ID__E2EOperationCompleted = AddressOf Me.OnEvent_Log__By_Tech_ID__E2EOperationCompleted
            End If
            ' The cached delegate and the event are specific to this operation, so its replies
            ' never reach handlers of report__Event_Log__By_Tech_ID_2.
            Me.InvokeAsync("Event_Log__By_Tech_ID__E2E", New Object() {sCode, Tech_ID, oStart, oEnd, Gap_Time, Gap_Time__IncludeQuotes}, Me.Event_Log__By_Tech_ID__E2EOperationCompleted, userState)
        End Sub
        
        Private Sub OnEvent_Log__By_Tech_ID__E2EOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__By_Tech_ID__E2ECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The last handler follows the same rule as all the others: nothing is raised when
                ' no subscriber is attached, and errors stay inside the event args.
                RaiseEvent Event_Log__By_Tech_ID__E2ECompleted(Me, New Event_Log__By_Tech_ID__E2ECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
