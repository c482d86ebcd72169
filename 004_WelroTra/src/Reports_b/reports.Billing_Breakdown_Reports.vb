' Exposes a set of remote report operations as methods on a SOAP client, each in a blocking form
' and an event-based asynchronous form. The blocking method packs its arguments into an object
' array in signature order and hands it to the inherited Invoke. It then unpacks the reply array,
' where index 0 is the return value and index 1 is any ByRef DataSet. Each asynchronous pair
' forwards to an overload that caches a completion delegate in a per-operation field and starts
' InvokeAsync. When the reply arrives, a private handler turns the base class's
' InvokeCompletedEventArgs into an operation-specific args object and raises the matching
' Completed event. A handler must be attached to that event before the reply arrives, because a
' completion with no subscriber is discarded.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Reports_b
    
    Partial Public Class reports
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first string becomes the SOAPAction header. Wrapped with Literal sends sCode and
        ''' sWhat as child elements of one element named after the operation, in the request
        ''' namespace. The reply is read from the response namespace, so changing either namespace
        ''' without the service changing too makes the reply fail to deserialize.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Quote_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Quote_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Invoke looks up this method's attributes by the name passed here, so the string must
            ' match the method name exactly. The array order must match the parameter list,
            ' because values are mapped by position. The call blocks until the reply arrives; a
            ' SOAP fault is thrown as SoapException and a transport failure as WebException.
            Dim results() As Object = Me.Invoke("report__Quote_Request", New Object() {sCode, sWhat})
            ' results(0) holds the single return element. If the reply carries a nil or absent
            ' element it is Nothing, and CType passes that through as a Nothing string instead of
            ' throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so completions started through this overload cannot be told
        ''' apart by their state object.
        ''' </summary>
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Quote_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once without waiting for the reply. userState travels unchanged to the
        ''' completed event so a caller can match replies to requests, and it is also the key
        ''' CancelAsync uses to cancel one pending call.
        ''' </summary>
        Public Overloads Sub report__Quote_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The delegate is built on first use and then reused by every later Quote call on this
            ' instance, so the field is state shared by all of them.
            If (Me.report__Quote_RequestOperationCompleted Is Nothing) Then
                Me.report__Quote_RequestOperationCompleted = AddressOf Me.Onreport__Quote_RequestOperationCompleted
            End If
            ' InvokeAsync records the caller's synchronization context, so a call started on a UI
            ' thread has its completion handler run back on that thread. Faults do not throw here;
            ' they are delivered later in the event args.
            Me.InvokeAsync("report__Quote_Request", New Object() {sCode, sWhat}, Me.report__Quote_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the object the base class posts on completion; the cast below assumes it is an
        ''' InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub Onreport__Quote_RequestOperationCompleted(ByVal arg As Object)
            ' Not binds more loosely than Is, so this reads as Not ((...) Is Nothing) and tests
            ' whether any handler is attached through the event's backing field. With no handler,
            ' the reply and any error it carries are dropped silently.
            If (Not (Me.report__Quote_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same array the blocking call unpacks, with the report string at
                ' index 0. Error, Cancelled and UserState are copied across from the base args.
                RaiseEvent report__Quote_RequestCompleted(Me, New report__Quote_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request carries four child elements: the code, the two dates as XML dateTime values,
        ''' and the location string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Accounting_ToDo_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Accounting_ToDo_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As String
            ' No check is made here on the date range, so a dEnd earlier than dStart is sent as
            ' given. The order sCode, dStart, dEnd, sLoc must match the signature above; swapping
            ' the two dates compiles cleanly but asks for a different report.
            Dim results() As Object = Me.Invoke("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc})
            ' A nil reply element yields Nothing rather than an empty string, so callers should
            ' test for Nothing before using string members.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Accounting_ToDo_RequestAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same argument order as the blocking call must be kept in the array below, since both
        ''' forms use one operation definition.
        ''' </summary>
        Public Overloads Sub report__Accounting_ToDo_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            ' A separate cached delegate per operation means concurrent calls to different reports
            ' complete through their own handlers and events.
            If (Me.report__Accounting_ToDo_RequestOperationCompleted Is Nothing) Then
                Me.report__Accounting_ToDo_RequestOperationCompleted = AddressOf Me.Onreport__Accounting_ToDo_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Accounting_ToDo_Request", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Accounting_ToDo_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Accounting_ToDo_RequestOperationCompleted(ByVal arg As Object)
            ' If no handler is subscribed, a failed call goes unnoticed because Error is only
            ' surfaced through this event.
            If (Not (Me.report__Accounting_ToDo_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Accounting_ToDo_RequestCompleted(Me, New report__Accounting_ToDo_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the string reports, this operation carries a DataSet both in the request and in
        ''' the reply, and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__BCM_Detail", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__BCM_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String) As Boolean
            ' Whatever o holds when the call is made, including Nothing, is serialized into the
            ' request along with the date range and Skill_Set.
            Dim results() As Object = Me.Invoke("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set})
            ' results(1) carries the ByRef output and replaces the caller's variable even when the
            ' Boolean result is False. If the reply has no DataSet element, the caller's reference
            ' becomes Nothing.
            o = CType(results(1),System.Data.DataSet)
            ' Converting a Nothing element to Boolean yields False, so a missing return value
            ' cannot be told apart from an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' o is ByVal in the asynchronous form, so the caller's variable is never updated. The
        ''' DataSet that comes back is reachable only through the completed event's results at index
        ''' 1.
        ''' </summary>
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String)
            Me.report__BCM_DetailAsync(sCode, o, d1, d2, Skill_Set, Nothing)
        End Sub
        
        Public Overloads Sub report__BCM_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal Skill_Set As String, ByVal userState As Object)
            If (Me.report__BCM_DetailOperationCompleted Is Nothing) Then
                Me.report__BCM_DetailOperationCompleted = AddressOf Me.Onreport__BCM_DetailOperationCompleted
            End If
            ' The request array has the same five positions as the blocking form; only the DataSet
            ' sent out travels here.
            Me.InvokeAsync("report__BCM_Detail", New Object() {sCode, o, d1, d2, Skill_Set}, Me.report__BCM_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__BCM_DetailOperationCompleted(ByVal arg As Object)
            ' When Cancelled is true or Error is set, the results array in the args should not be
            ' relied on for the DataSet.
            If (Not (Me.report__BCM_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__BCM_DetailCompleted(Me, New report__BCM_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same DataSet round trip as the detail call above, with only the two dates and no skill
        ''' filter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Excel_Detail", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' Four positions: code, DataSet, start date, end date.
            Dim results() As Object = Me.Invoke("report__Excel_Detail", New Object() {sCode, o, d1, d2})
            ' As with the other DataSet reports, the caller's object is swapped for the
            ' deserialized reply rather than filled in place.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The passed DataSet is sent but never written back; read the reply's DataSet from the
        ''' completed event.
        ''' </summary>
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            Me.report__Excel_DetailAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        Public Overloads Sub report__Excel_DetailAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_DetailOperationCompleted Is Nothing) Then
                Me.report__Excel_DetailOperationCompleted = AddressOf Me.Onreport__Excel_DetailOperationCompleted
            End If
            ' The completion delegate for this operation is cached separately from the one for the
            ' similarly named variant below.
            Me.InvokeAsync("report__Excel_Detail", New Object() {sCode, o, d1, d2}, Me.report__Excel_DetailOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_DetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_DetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_DetailCompleted(Me, New report__Excel_DetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same signature as report__Excel_Detail, so calling one name instead of the other
        ''' compiles cleanly but requests a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Excel_Detail_PP", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Excel_Detail_PP(ByVal sCode As String, ByRef o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date) As Boolean
            ' The operation name string must stay in step with the SOAPAction in the attribute
            ' above, or the request goes to the wrong action.
            Dim results() As Object = Me.Invoke("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2})
            ' A Nothing reply element clears the caller's DataSet reference.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date)
            Me.report__Excel_Detail_PPAsync(sCode, o, d1, d2, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array mirrors the blocking call; userState is only passed back in the event
        ''' and is not sent to the server.
        ''' </summary>
        Public Overloads Sub report__Excel_Detail_PPAsync(ByVal sCode As String, ByVal o As System.Data.DataSet, ByVal d1 As Date, ByVal d2 As Date, ByVal userState As Object)
            If (Me.report__Excel_Detail_PPOperationCompleted Is Nothing) Then
                Me.report__Excel_Detail_PPOperationCompleted = AddressOf Me.Onreport__Excel_Detail_PPOperationCompleted
            End If
            Me.InvokeAsync("report__Excel_Detail_PP", New Object() {sCode, o, d1, d2}, Me.report__Excel_Detail_PPOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Excel_Detail_PPOperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Excel_Detail_PPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Excel_Detail_PPCompleted(Me, New report__Excel_Detail_PPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two strings as the quote request and returns a string the same way; only
        ''' the action and operation name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Tax_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Tax_Request(ByVal sCode As String, ByVal sWhat As String) As String
            ' Both strings are sent as given; a Nothing value is serialized as an absent or nil
            ' element rather than an empty string.
            Dim results() As Object = Me.Invoke("report__Tax_Request", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.report__Tax_RequestAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate cache is checked on each call, but is only filled on the first one.
        ''' </summary>
        Public Overloads Sub report__Tax_RequestAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.report__Tax_RequestOperationCompleted Is Nothing) Then
                Me.report__Tax_RequestOperationCompleted = AddressOf Me.Onreport__Tax_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Tax_Request", New Object() {sCode, sWhat}, Me.report__Tax_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Tax_RequestOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a subscriber exists, so attach the handler before
            ' calling the Async method.
            If (Not (Me.report__Tax_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Tax_RequestCompleted(Me, New report__Tax_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two date ranges, one before sCenter and one after it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_Count_Request", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Count_Request(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date) As String
            ' Positions 1 and 2 hold the first range and positions 4 and 5 the second. All four
            ' are Date, so a swapped pair compiles but asks for different periods.
            Dim results() As Object = Me.Invoke("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date)
            Me.report__Dispatch_Count_RequestAsync(sCode, dStart, dEnd, sCenter, dOStart, dOEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' The six request values are copied into a new array on each call, so later changes to the
        ''' caller's variables do not affect a pending request.
        ''' </summary>
        Public Overloads Sub report__Dispatch_Count_RequestAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sCenter As String, ByVal dOStart As Date, ByVal dOEnd As Date, ByVal userState As Object)
            If (Me.report__Dispatch_Count_RequestOperationCompleted Is Nothing) Then
                Me.report__Dispatch_Count_RequestOperationCompleted = AddressOf Me.Onreport__Dispatch_Count_RequestOperationCompleted
            End If
            Me.InvokeAsync("report__Dispatch_Count_Request", New Object() {sCode, dStart, dEnd, sCenter, dOStart, dOEnd}, Me.report__Dispatch_Count_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_Count_RequestOperationCompleted(ByVal arg As Object)
            ' A fault from this request appears only as invokeArgs.Error in the event below and is
            ' never thrown to the caller.
            If (Not (Me.report__Dispatch_Count_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_Count_RequestCompleted(Me, New report__Dispatch_Count_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only request element is sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Dispatch_Ranking", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Dispatch_Ranking(ByVal sCode As String) As String
            ' A one-element array still has to be passed, because Invoke always expects the full
            ' parameter list.
            Dim results() As Object = Me.Invoke("report__Dispatch_Ranking", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String)
            Me.report__Dispatch_RankingAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload creates the cached completion delegate if needed, then starts the call.
        ''' </summary>
        Public Overloads Sub report__Dispatch_RankingAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.report__Dispatch_RankingOperationCompleted Is Nothing) Then
                Me.report__Dispatch_RankingOperationCompleted = AddressOf Me.Onreport__Dispatch_RankingOperationCompleted
            End If
            Me.InvokeAsync("report__Dispatch_Ranking", New Object() {sCode}, Me.report__Dispatch_RankingOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Dispatch_RankingOperationCompleted(ByVal arg As Object)
            ' Completion handlers run on the context captured when the call was started, not on a
            ' thread the caller picks.
            If (Not (Me.report__Dispatch_RankingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Dispatch_RankingCompleted(Me, New report__Dispatch_RankingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The trailing Boolean is sent as an XML boolean element, true or false, after the date
        ''' range and location.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' The five positions are code, start, end, location and flag, in that order; a reorder
            ' here would misplace values on the wire without any compile error.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_BreakdownAsync(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The v1 operation keeps its own cached delegate and event, independent of the numbered
        ''' variants below.
        ''' </summary>
        Public Overloads Sub report__Billing_BreakdownAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            If (Me.report__Billing_BreakdownOperationCompleted Is Nothing) Then
                Me.report__Billing_BreakdownOperationCompleted = AddressOf Me.Onreport__Billing_BreakdownOperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_BreakdownOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_BreakdownOperationCompleted(ByVal arg As Object)
            ' Without a subscriber on the v1 completed event, the report string is lost.
            If (Not (Me.report__Billing_BreakdownCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_BreakdownCompleted(Me, New report__Billing_BreakdownCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list as the unnumbered breakdown; only the action and operation name pick
        ''' which server routine runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean) As String
            ' Must name report__Billing_Breakdown_v2 exactly, since Invoke finds this method's
            ' attributes by that name.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean)
            Me.report__Billing_Breakdown_v2Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Results arrive through report__Billing_Breakdown_v2Completed, not through the v1 event.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal userState As Object)
            If (Me.report__Billing_Breakdown_v2OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v2OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v2OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown_v2", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs}, Me.report__Billing_Breakdown_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown_v2Completed(Me, New report__Billing_Breakdown_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds Center_ID as a 64-bit Long, sent as an XML long element after the flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v3(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long) As String
            ' Center_ID is the sixth and last request value; its position has to stay last to line
            ' up with the signature.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v3", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_Breakdown_v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long)
            Me.report__Billing_Breakdown_v3Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares the parameter shape of v4 below but keeps its own delegate field and event.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long, ByVal userState As Object)
            If (Me.report__Billing_Breakdown_v3OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v3OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v3OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown_v3", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID}, Me.report__Billing_Breakdown_v3OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown_v3Completed(Me, New report__Billing_Breakdown_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as v3, so the version suffix in the name is the only thing that selects
        ''' the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown_v4", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown_v4(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long) As String
            ' The array is built the same way as in v3; the name string passed to Invoke is what
            ' differs.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown_v4", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__Billing_Breakdown_v4Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long)
            Me.report__Billing_Breakdown_v4Async(sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through the v4 event only.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown_v4Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal oIgnore_PrvtDIDs As Boolean, ByVal Center_ID As Long, ByVal userState As Object)
            If (Me.report__Billing_Breakdown_v4OperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown_v4OperationCompleted = AddressOf Me.Onreport__Billing_Breakdown_v4OperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown_v4", New Object() {sCode, dStart, dEnd, sLoc, oIgnore_PrvtDIDs, Center_ID}, Me.report__Billing_Breakdown_v4OperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown_v4OperationCompleted(ByVal arg As Object)
            If (Not (Me.report__Billing_Breakdown_v4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown_v4Completed(Me, New report__Billing_Breakdown_v4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return value is attributed as base64Binary, so the reply element is base64 text that
        ''' is decoded into a byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Lon", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Lon(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The whole decoded payload is held in memory as one array before the method returns.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc})
            ' If the reply element is missing, this returns Nothing rather than an empty array, so
            ' check for Nothing before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String)
            Me.report__Billing_Breakdown__LonAsync(sCode, dStart, dEnd, sLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' The byte array from the reply is available only at index 0 of the completed event's
        ''' results.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__LonAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal userState As Object)
            If (Me.report__Billing_Breakdown__LonOperationCompleted Is Nothing) Then
                Me.report__Billing_Breakdown__LonOperationCompleted = AddressOf Me.Onreport__Billing_Breakdown__LonOperationCompleted
            End If
            Me.InvokeAsync("report__Billing_Breakdown__Lon", New Object() {sCode, dStart, dEnd, sLoc}, Me.report__Billing_Breakdown__LonOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__Billing_Breakdown__LonOperationCompleted(ByVal arg As Object)
            ' A large binary reply is still discarded when no handler is attached.
            If (Not (Me.report__Billing_Breakdown__LonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent report__Billing_Breakdown__LonCompleted(Me, New report__Billing_Breakdown__LonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the __Lon variant, this returns decoded base64 bytes; iType is sent as an XML int
        ''' after the location.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/report__Billing_Breakdown__Special", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Billing_Breakdown__Special(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' iType is the fifth and last request value, following code, both dates and location.
            Dim results() As Object = Me.Invoke("report__Billing_Breakdown__Special", New Object() {sCode, dStart, dEnd, sLoc, iType})
            ' A missing reply element produces Nothing.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that adds a userState, passing Nothing as the state.
        ''' </summary>
        Public Overloads Sub report__Billing_Breakdown__SpecialAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sLoc As String, ByVal iType As Integer)
            Me.report__Billing_Breakdown__SpecialAsync(sCode, dStart, dEnd, sLoc, iType, Nothing)
        End Sub
        
    End Class
    
End Namespace
