' Exposes remote SOAP report operations as ordinary methods on a partial client class built on
' SoapHttpClientProtocol. Each operation has a blocking form, which sends its arguments through
' Invoke and casts the first returned value to String. It also has a pair of asynchronous
' overloads that queue the same call through InvokeAsync. When an asynchronous call finishes, a
' private callback repackages the framework's InvokeCompletedEventArgs into an operation-specific
' event-args object and raises the matching Completed event. Each operation's callback delegate is
' created on its first async use and stored in a field that later calls reuse.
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
        
        ''' <summary>
        ''' VB gives each declared event a hidden field named after the event plus Event, and the
        ''' completion callbacks below test that field to see whether any handler is attached.
        ''' </summary>
        Public Event report__Dispatch_Count_RequestCompleted As report__Dispatch_Count_RequestCompletedEventHandler
        
        Public Event report__Dispatch_RankingCompleted As report__Dispatch_RankingCompletedEventHandler
        
        Public Event report__Billing_BreakdownCompleted As report__Billing_BreakdownCompletedEventHandler
        
        Public Event report__Billing_Breakdown_v2Completed As report__Billing_Breakdown_v2CompletedEventHandler
        
        Public Event report__Billing_Breakdown_v3Completed As report__Billing_Breakdown_v3CompletedEventHandler
        
        Public Event report__Billing_Breakdown_v4Completed As report__Billing_Breakdown_v4CompletedEventHandler
        
        Public Event report__Billing_Breakdown__LonCompleted As report__Billing_Breakdown__LonCompletedEventHandler
        
        Public Event report__Billing_Breakdown__SpecialCompleted As report__Billing_Breakdown__SpecialCompletedEventHandler
        
        Public Event report__Billing_Breakdown__Special_v2Completed As report__Billing_Breakdown__Special_v2CompletedEventHandler
        
        Public Event report__Billing_Breakdown__WebCompleted As report__Billing_Breakdown__WebCompletedEventHandler
        
        Public Event report__Billing_Breakdown__Web_v2Completed As report__Billing_Breakdown__Web_v2CompletedEventHandler
        
        Public Event report__Billing_800_Completed As report__Billing_800_CompletedEventHandler
        
        Public Event report__Location__TotalsCompleted As report__Location__TotalsCompletedEventHandler
        
        Public Event report__Tech_EventsCompleted As report__Tech_EventsCompletedEventHandler
        
        Public Event report__Tech_Events_Collect_Call_InfoCompleted As report__Tech_Events_Collect_Call_InfoCompletedEventHandler
        
        Public Event report__Dispatch_DVCompleted As report__Dispatch_DVCompletedEventHandler
        
        Public Event report__Dispatch_HourlyCompleted As report__Dispatch_HourlyCompletedEventHandler
        
        Public Event report__Dispatch_CHourlyCompleted As report__Dispatch_CHourlyCompletedEventHandler
        
        ''' <summary>
        ''' The action URI and namespaces must match what the service expects. With literal use and
        ''' wrapped style, the arguments are serialized as child elements of one request element
        ''' named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/report__Disputes", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function report__Disputes(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Invoke maps the array by position, so the order must follow the remote method's
            ' parameters. The return value comes back as the first element of results.
            Dim results() As Object = Me.Invoke("report__Disputes", New Object() {sCode, dStart, dEnd})
            ' The cast is explicit, so a non-string return fails here with InvalidCastException. A
            ' SOAP fault surfaces earlier, as an exception thrown from Invoke.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Passing Nothing as userState means handlers cannot tell overlapping Disputes calls
            ' apart by their state.
            Me.report__DisputesAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub report__DisputesAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The delegate is built once and then reused, so every pending Disputes call finishes
            ' in the same callback.
            If (Me.report__DisputesOperationCompleted Is Nothing) Then
                Me.report__DisputesOperationCompleted = AddressOf Me.Onreport__DisputesOperationCompleted
            End If
            ' Returns at once. The framework later calls the callback with the results, any error,
            ' the cancelled flag and the userState given here.
            Me.InvokeAsync("report__Disputes", New Object() {sCode, dStart, dEnd}, Me.report__DisputesOperationCompleted, userState)
        End Sub
        
        Private Sub Onreport__DisputesOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the cast and allocation are skipped, and the outcome of
            ' the call, including any error, goes unreported.
            If (Not (Me.report__DisputesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass straight through, in that order, to
                ' the event-args constructor.
                RaiseEvent report__DisputesCompleted(Me, New report__DisputesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as Disputes, with a Single location value between the code and
        ''' the date range. The four values are sent in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.example/pulsar/actions/Stored__Parts", RequestNamespace:="http://wser.telsania.example/pulsar/actions/", ResponseNamespace:="http://wser.telsania.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Stored__Parts(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date) As String
            Dim results() As Object = Me.Invoke("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date)
            Me.Stored__PartsAsync(sCode, oLoc, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub Stored__PartsAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            ' A separate delegate field keeps Stored__Parts completions apart from Disputes
            ' completions, each with its own callback.
            If (Me.Stored__PartsOperationCompleted Is Nothing) Then
                Me.Stored__PartsOperationCompleted = AddressOf Me.OnStored__PartsOperationCompleted
            End If
            Me.InvokeAsync("Stored__Parts", New Object() {sCode, oLoc, oStart, oEnd}, Me.Stored__PartsOperationCompleted, userState)
        End Sub
        
        Private Sub OnStored__PartsOperationCompleted(ByVal arg As Object)
            ' As with Disputes, nothing is raised and the result is dropped unless a handler is
            ' attached.
            If (Not (Me.Stored__PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Stored__PartsCompleted(Me, New Stored__PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
