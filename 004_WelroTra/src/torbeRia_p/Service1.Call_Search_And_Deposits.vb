' Wraps a set of remote SOAP operations as client-side proxy methods that send their arguments
' over HTTP and hand back the service's typed replies. Each operation has the same three-part
' shape. A synchronous function passes its arguments in declared order to Invoke and casts the
' returned object array. An async pair queues the same arguments with InvokeAsync. A private
' callback turns the framework's InvokeCompletedEventArgs into a typed completed event. The
' callback delegate fields are created lazily on the first async call and reused afterwards, and
' every parameter array must keep the positional order the service expects, with ByRef values read
' back from fixed slots after the return value.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is built once, on the first async call, and kept in the
            ' field, so later calls reuse the same SendOrPostCallback instead of allocating a new
            ' one each time.
            If (Me.Goa_Conlist_LoadOperationCompleted Is Nothing) Then
                Me.Goa_Conlist_LoadOperationCompleted = AddressOf Me.OnGoa_Conlist_LoadOperationCompleted
            End If
            ' The DataSet travels as the only element of the parameter array and is serialized
            ' into the SOAP body. userState comes back untouched in the completed event.
            ' InvokeAsync throws if a userState is reused while a call holding it is still
            ' pending, so concurrent calls need distinct state objects.
            Me.InvokeAsync("Goa_Conlist_Load", New Object() {o}, Me.Goa_Conlist_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the async call finishes, posted through the synchronization context captured
        ''' when InvokeAsync was called. For a Windows Forms caller that context is the UI thread,
        ''' so handlers can touch controls directly.
        ''' </summary>
        Private Sub OnGoa_Conlist_LoadOperationCompleted(ByVal arg As Object)
            ' Goa_Conlist_LoadCompletedEvent is the backing delegate VB creates for the
            ' Goa_Conlist_LoadCompleted event. Testing it for Nothing skips the cast and the
            ' event-args allocation when nobody has subscribed.
            If (Not (Me.Goa_Conlist_LoadCompletedEvent) Is Nothing) Then
                ' InvokeAsync delivers its outcome as an InvokeCompletedEventArgs typed only as
                ' Object, so it has to be cast back before its parts can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed into the typed args in that
                ' order. When Error is set or the call was cancelled, the results are not a real
                ' reply, so handlers should check those two first.
                RaiseEvent Goa_Conlist_LoadCompleted(Me, New Goa_Conlist_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Goa_Delete", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Delete(ByVal Acc As String) As Boolean
            ' Invoke blocks the calling thread until the response arrives and returns the
            ' deserialized outputs with the return value in slot 0. A SOAP fault or transport
            ' failure surfaces as an exception here, not as a False result.
            Dim results() As Object = Me.Invoke("Goa_Delete", New Object() {Acc})
            ' Under VB conversion rules a Nothing in slot 0 converts to False rather than
            ' throwing, so a missing value is indistinguishable from a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String)
            ' Passing Nothing as userState means the completed event cannot tell this call apart
            ' from other stateless Goa_Delete calls. Use the two-argument overload when several
            ' deletes must be matched to their replies.
            Me.Goa_DeleteAsync(Acc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String, ByVal userState As Object)
            If (Me.Goa_DeleteOperationCompleted Is Nothing) Then
                Me.Goa_DeleteOperationCompleted = AddressOf Me.OnGoa_DeleteOperationCompleted
            End If
            ' Acc is sent as the single request parameter. The Boolean reply reaches the caller
            ' only through Goa_DeleteCompleted, never as a return value of this Sub.
            Me.InvokeAsync("Goa_Delete", New Object() {Acc}, Me.Goa_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers subscribed to Goa_DeleteCompleted receive the reply here, on the
                ' captured context rather than on the network thread.
                RaiseEvent Goa_DeleteCompleted(Me, New Goa_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billing__PullCalls", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__PullCalls(ByVal sCode As String, ByVal dTarget As Date) As String
            ' dTarget is written by the XML serializer as an xs:dateTime, so its DateTime.Kind
            ' decides whether a UTC marker, a local offset or no offset appears on the wire. The
            ' reply is a single string.
            Dim results() As Object = Me.Invoke("Billing__PullCalls", New Object() {sCode, dTarget})
            ' A Nothing reply stays Nothing after the String conversion, so callers should test
            ' for it before parsing the text or reading its length.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date)
            ' Forwards to the three-argument overload with no state object, so replies from
            ' overlapping calls can only be told apart by their content.
            Me.Billing__PullCallsAsync(sCode, dTarget, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date, ByVal userState As Object)
            ' This is the same lazy, once-only delegate setup used by every async operation here;
            ' each operation has its own field, so callbacks never cross between operations.
            If (Me.Billing__PullCallsOperationCompleted Is Nothing) Then
                Me.Billing__PullCallsOperationCompleted = AddressOf Me.OnBilling__PullCallsOperationCompleted
            End If
            ' sCode then dTarget must stay in the same order as in the synchronous
            ' Billing__PullCalls, because both map positionally onto the same request message.
            Me.InvokeAsync("Billing__PullCalls", New Object() {sCode, dTarget}, Me.Billing__PullCallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnBilling__PullCallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billing__PullCallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the string reply, or the error if the request failed.
                RaiseEvent Billing__PullCallsCompleted(Me, New Billing__PullCallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Search", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' Call__Search, Call__Search_2 and Call__Search_Historical take identical parameters
            ' and differ only in the operation name sent. Swapping one for another therefore runs
            ' a different server operation with no compile error.
            Dim results() As Object = Me.Invoke("Call__Search", New Object() {sCode, sData, iLimit})
            ' The search result comes back as one string in slot 0. Any limit applied through
            ' iLimit is enforced by the service, not checked here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' Delegates with a Nothing state object, matching the other single-call convenience
            ' overloads.
            Me.Call__SearchAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            If (Me.Call__SearchOperationCompleted Is Nothing) Then
                Me.Call__SearchOperationCompleted = AddressOf Me.OnCall__SearchOperationCompleted
            End If
            ' iLimit is boxed into the Object array. The order sCode, sData, iLimit defines the
            ' element order in the request body.
            Me.InvokeAsync("Call__Search", New Object() {sCode, sData, iLimit}, Me.Call__SearchOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__SearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Call__SearchCompleted handlers get the string result in the typed args on the
                ' captured context.
                RaiseEvent Call__SearchCompleted(Me, New Call__SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Search_2", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_2(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' The body is the same as Call__Search, but the string "Call__Search_2" selects the
            ' server operation, so this string and the attribute's action must stay in step.
            Dim results() As Object = Me.Invoke("Call__Search_2", New Object() {sCode, sData, iLimit})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' A state-less call into the four-argument overload.
            Me.Call__Search_2Async(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            If (Me.Call__Search_2OperationCompleted Is Nothing) Then
                Me.Call__Search_2OperationCompleted = AddressOf Me.OnCall__Search_2OperationCompleted
            End If
            ' Reuses the parameter layout of Call__SearchAsync under a different operation name.
            Me.InvokeAsync("Call__Search_2", New Object() {sCode, sData, iLimit}, Me.Call__Search_2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when at least one handler is attached to Call__Search_2Completed.
                RaiseEvent Call__Search_2Completed(Me, New Call__Search_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Search_Historical", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_Historical(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' Same three-value request as the other plain searches, routed to the
            ' Call__Search_Historical operation by name.
            Dim results() As Object = Me.Invoke("Call__Search_Historical", New Object() {sCode, sData, iLimit})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            ' Without a userState, overlapping historical searches cannot be correlated in the
            ' completed handler.
            Me.Call__Search_HistoricalAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            If (Me.Call__Search_HistoricalOperationCompleted Is Nothing) Then
                Me.Call__Search_HistoricalOperationCompleted = AddressOf Me.OnCall__Search_HistoricalOperationCompleted
            End If
            ' The operation name passed to InvokeAsync must match the one used by the synchronous
            ' Call__Search_Historical, or the two would reach different operations.
            Me.InvokeAsync("Call__Search_Historical", New Object() {sCode, sData, iLimit}, Me.Call__Search_HistoricalOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_HistoricalOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_HistoricalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome for Call__Search_HistoricalCompleted subscribers.
                RaiseEvent Call__Search_HistoricalCompleted(Me, New Call__Search_HistoricalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Search_3", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_3(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByRef iTotal As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' iTotal is sent with the request even though it is ByRef, because Invoke serializes
            ' every in and ref parameter. The six values go out in the order sCode, sData, iLimit,
            ' Historical, Report_Mode, iTotal.
            Dim results() As Object = Me.Invoke("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal})
            ' The response array holds the return value at index 0, followed by each ByRef value
            ' in declaration order, so iTotal is at index 1. For example, if the reply holds a
            ' 2000-byte payload and a total of 57, results(0) is the bytes, results(1) is 57, and
            ' iTotal becomes 57. A Nothing in that slot would convert to 0.
            iTotal = CType(results(1),Integer)
            ' The base64Binary attribute on the return type makes the payload travel as base64
            ' text and arrive decoded into bytes. CType of a Nothing slot yields Nothing, not an
            ' empty array.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer)
            ' The async overloads take iTotal ByVal, so the caller's variable is never updated.
            ' The server's total comes back only inside the results passed to
            ' Call__Search_3Completed.
            Me.Call__Search_3Async(sCode, sData, iLimit, Historical, Report_Mode, iTotal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer, ByVal userState As Object)
            If (Me.Call__Search_3OperationCompleted Is Nothing) Then
                Me.Call__Search_3OperationCompleted = AddressOf Me.OnCall__Search_3OperationCompleted
            End If
            ' The same six values as the synchronous call, in the same order, so the server sees
            ' an identical request either way.
            Me.InvokeAsync("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal}, Me.Call__Search_3OperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_3OperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive both the byte payload and the total through the typed args.
                RaiseEvent Call__Search_3Completed(Me, New Call__Search_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Call__Search_4", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_4(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByRef iTotal As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Call__Search_4 shares the signature and result layout of Call__Search_3. Only the
            ' operation name differs, so slot 0 is again the bytes and slot 1 the total.
            Dim results() As Object = Me.Invoke("Call__Search_4", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal})
            ' iTotal is overwritten only after Invoke returns. If Invoke throws, the caller's
            ' variable keeps the value it was called with.
            iTotal = CType(results(1),Integer)
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_4Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer)
            ' As with Call__Search_3Async, the ByVal iTotal means the updated total is only
            ' available from the completed event.
            Me.Call__Search_4Async(sCode, sData, iLimit, Historical, Report_Mode, iTotal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_4Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer, ByVal userState As Object)
            If (Me.Call__Search_4OperationCompleted Is Nothing) Then
                Me.Call__Search_4OperationCompleted = AddressOf Me.OnCall__Search_4OperationCompleted
            End If
            ' The field is shared by every Call__Search_4Async call on this instance but is
            ' assigned only once.
            Me.InvokeAsync("Call__Search_4", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal}, Me.Call__Search_4OperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_4OperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds Call__Search_4CompletedEventArgs from the four parts of the framework's
                ' args.
                RaiseEvent Call__Search_4Completed(Me, New Call__Search_4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Load__Pulsar", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Pulsar(ByVal sCode As String, ByVal iWhich As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' sCode and iWhich are sent as two positional parameters. The reply is a
            ' base64-decoded byte array, or Nothing if the slot is empty.
            Dim results() As Object = Me.Invoke("Load__Pulsar", New Object() {sCode, iWhich})
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer)
            ' The plain overload passes Nothing as userState.
            Me.Load__PulsarAsync(sCode, iWhich, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer, ByVal userState As Object)
            If (Me.Load__PulsarOperationCompleted Is Nothing) Then
                Me.Load__PulsarOperationCompleted = AddressOf Me.OnLoad__PulsarOperationCompleted
            End If
            ' iWhich is boxed as an Integer and sent after sCode, mirroring the synchronous
            ' Load__Pulsar.
            Me.InvokeAsync("Load__Pulsar", New Object() {sCode, iWhich}, Me.Load__PulsarOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__PulsarOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__PulsarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Load__PulsarCompleted handlers receive the byte payload on the captured context.
                RaiseEvent Load__PulsarCompleted(Me, New Load__PulsarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Check__Pulsar_Version", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check__Pulsar_Version(ByVal sCode As String, ByVal sApp As String, ByRef sVer As String, ByRef sReqVer As String, ByRef sRollbackVer As String, ByRef sURL As String) As String
            ' All four ByRef strings are sent with their current values as well as returned, so
            ' whatever the caller passes in reaches the service. results(0) is the function
            ' result, and results(1) to results(4) are sVer, sReqVer, sRollbackVer and sURL, in
            ' that order.
            Dim results() As Object = Me.Invoke("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL})
            ' Each index here must stay in step with its parameter's position in the signature and
            ' in the request array. Reordering one without the other would silently assign, say,
            ' the rollback value to sURL.
            sVer = CType(results(1),String)
            sReqVer = CType(results(2),String)
            sRollbackVer = CType(results(3),String)
            sURL = CType(results(4),String)
            ' The function result is read last, after all four ByRef outputs have been assigned,
            ' and it too becomes Nothing if its slot is empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String)
            ' The async overloads take the four version strings ByVal. The returned values are
            ' only available from the results passed to Check__Pulsar_VersionCompleted.
            Me.Check__Pulsar_VersionAsync(sCode, sApp, sVer, sReqVer, sRollbackVer, sURL, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String, ByVal userState As Object)
            If (Me.Check__Pulsar_VersionOperationCompleted Is Nothing) Then
                Me.Check__Pulsar_VersionOperationCompleted = AddressOf Me.OnCheck__Pulsar_VersionOperationCompleted
            End If
            ' Sends the same six strings in the same order as the synchronous call.
            Me.InvokeAsync("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL}, Me.Check__Pulsar_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheck__Pulsar_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.Check__Pulsar_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the result string and the four returned strings in one
                ' Results array.
                RaiseEvent Check__Pulsar_VersionCompleted(Me, New Check__Pulsar_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Pulsar__Save", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save(ByVal sCode As String, ByVal sID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' bData is serialized as base64 text because of the attribute on the parameter, so the
            ' request grows by about a third. For example, a 3000-byte array becomes 4000 base64
            ' characters.
            Dim results() As Object = Me.Invoke("Pulsar__Save", New Object() {sCode, sID, bData})
            ' The Boolean reply is unboxed from slot 0, and a Nothing there reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte)
            ' Forwards to the four-argument overload with no state object.
            Me.Pulsar__SaveAsync(sCode, sID, bData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.Pulsar__SaveOperationCompleted Is Nothing) Then
                Me.Pulsar__SaveOperationCompleted = AddressOf Me.OnPulsar__SaveOperationCompleted
            End If
            ' The byte array goes into the parameter array by reference. Changing its contents
            ' before the request is serialized would change what is sent.
            Me.InvokeAsync("Pulsar__Save", New Object() {sCode, sID, bData}, Me.Pulsar__SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.Pulsar__SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Pulsar__SaveCompleted handlers receive the Boolean reply or the error.
                RaiseEvent Pulsar__SaveCompleted(Me, New Pulsar__SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Pulsar__Save__Finished", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save__Finished(ByVal sCode As String, ByVal sID As String, ByRef sErr As String) As Boolean
            ' sErr's incoming value is sent too. After the call it holds whatever the service
            ' returned in the second slot, whether the result is True or False.
            Dim results() As Object = Me.Invoke("Pulsar__Save__Finished", New Object() {sCode, sID, sErr})
            ' Slot 1 is the only ByRef output, so it maps to sErr. A Nothing reply leaves sErr as
            ' Nothing.
            sErr = CType(results(1),String)
            ' The Boolean result is taken from slot 0 after sErr has been set.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String)
            ' Because sErr is ByVal in the async overloads, the returned text is only found in the
            ' completed event's results.
            Me.Pulsar__Save__FinishedAsync(sCode, sID, sErr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String, ByVal userState As Object)
            If (Me.Pulsar__Save__FinishedOperationCompleted Is Nothing) Then
                Me.Pulsar__Save__FinishedOperationCompleted = AddressOf Me.OnPulsar__Save__FinishedOperationCompleted
            End If
            ' Sends sCode, sID and sErr in the same order as the synchronous call.
            Me.InvokeAsync("Pulsar__Save__Finished", New Object() {sCode, sID, sErr}, Me.Pulsar__Save__FinishedOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__Save__FinishedOperationCompleted(ByVal arg As Object)
            If (Not (Me.Pulsar__Save__FinishedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the captured context with the Boolean and the returned sErr inside the
                ' typed args.
                RaiseEvent Pulsar__Save__FinishedCompleted(Me, New Pulsar__Save__FinishedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Deposits_Expenses__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' The Long result is unboxed from slot 0. A Nothing there becomes 0, which callers
            ' cannot tell apart from a genuine zero reply.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Insert", New Object() {sCode, sData})
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' No state object is attached, so overlapping inserts cannot be matched to their
            ' returned values.
            Me.Deposits_Expenses__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Deposits_Expenses__InsertOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__InsertOperationCompleted = AddressOf Me.OnDeposits_Expenses__InsertOperationCompleted
            End If
            ' sCode and sData make up the whole request. The Long reply arrives only through
            ' Deposits_Expenses__InsertCompleted.
            Me.InvokeAsync("Deposits_Expenses__Insert", New Object() {sCode, sData}, Me.Deposits_Expenses__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Deposits_Expenses__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the Long value from the typed args once Error and Cancelled have
                ' been checked.
                RaiseEvent Deposits_Expenses__InsertCompleted(Me, New Deposits_Expenses__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Deposits_Expenses__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Load(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' dStart and dEnd are sent as two separate xs:dateTime elements. Nothing here checks
            ' that dStart comes before dEnd, so any range rule is left to the service.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd})
            ' The reply comes back as one string, or Nothing if the slot is empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards the four values with a Nothing state object.
            Me.Deposits_Expenses__LoadAsync(sCode, sTech, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.Deposits_Expenses__LoadOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__LoadOperationCompleted = AddressOf Me.OnDeposits_Expenses__LoadOperationCompleted
            End If
            ' The order sCode, sTech, dStart, dEnd must match the synchronous
            ' Deposits_Expenses__Load.
            Me.InvokeAsync("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd}, Me.Deposits_Expenses__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Deposits_Expenses__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Deposits_Expenses__LoadCompleted handlers receive the string reply here.
                RaiseEvent Deposits_Expenses__LoadCompleted(Me, New Deposits_Expenses__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Deposits_Expenses__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Uses the same two-string request shape as Deposits_Expenses__Insert but returns a
            ' Boolean instead of a Long.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update", New Object() {sCode, sData})
            ' A Nothing in slot 0 converts to False, the same as an explicit False from the
            ' service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' The two-argument overload attaches no userState.
            Me.Deposits_Expenses__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Deposits_Expenses__UpdateOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__UpdateOperationCompleted = AddressOf Me.OnDeposits_Expenses__UpdateOperationCompleted
            End If
            ' Sends sCode and sData to the Deposits_Expenses__Update operation through the lazily
            ' created callback.
            Me.InvokeAsync("Deposits_Expenses__Update", New Object() {sCode, sData}, Me.Deposits_Expenses__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Deposits_Expenses__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Deposits_Expenses__UpdateCompleted subscribers get the Boolean reply, or the
                ' error, on the captured context.
                RaiseEvent Deposits_Expenses__UpdateCompleted(Me, New Deposits_Expenses__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
