' Calls five remote punch-point operations over SOAP. Each operation has a blocking function and
' two event-based asynchronous overloads. A blocking call passes its arguments to the inherited
' Invoke, which sends a wrapped, literal document request to the SOAP action named in the
' attribute above it and returns the first value of the reply. An asynchronous call goes through
' InvokeAsync with a completion delegate cached in a field for that operation, and the matching
' private handler turns the completion data into a typed event. No operation depends on another
' having run first.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pulsar/actions/Punch_Points__Pull_Range", RequestNamespace:="http://wser.callservice.example/pulsar/actions/", ResponseNamespace:="http://wser.callservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Punch_Points__Pull_Range(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String) As String
            ' Invoke finds this method by the name string to read its SOAP attribute and parameter
            ' metadata, so the string must match the function's name and the array must list
            ' arguments in declaration order. With iSMonth=3 and iEMonth=5, the request carries
            ' iSMonth and iEMonth elements holding 3 and 5 inside a Punch_Points__Pull_Range
            ' wrapper, and nothing here checks either value.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer})
            ' The operation returns one value, so results(0) holds it, and if it is Nothing, CType
            ' yields Nothing instead of throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String)
            ' Passing Nothing as userState leaves the call without a token that CancelAsync could
            ' use or that handlers could use to tell overlapping replies apart.
            Me.Punch_Points__Pull_RangeAsync(sCode, iSMonth, iSYear, iEMonth, iEYear, sPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and reused afterwards,
            ' so later calls skip creating a new one.
            If (Me.Punch_Points__Pull_RangeOperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_RangeOperationCompleted = AddressOf Me.OnPunch_Points__Pull_RangeOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply, fault or cancellation arrives, the
            ' cached delegate is posted through the synchronization context that was current at
            ' this call, so a caller on a UI thread receives its event on that thread.
            Me.InvokeAsync("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer}, Me.Punch_Points__Pull_RangeOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Pull_RangeOperationCompleted(ByVal arg As Object)
            ' Punch_Points__Pull_RangeCompletedEvent is the hidden field Visual Basic keeps for
            ' this event's handlers. When it is Nothing, no one is listening and the result is
            ' dropped unread.
            If (Not (Me.Punch_Points__Pull_RangeCompletedEvent) Is Nothing) Then
                ' The argument always comes from InvokeAsync as InvokeCompletedEventArgs, so this
                ' cast holds for every call started by the overload above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array together with Error, Cancelled and
                ' the caller's userState, so handlers should check Error and Cancelled before
                ' reading the reply.
                RaiseEvent Punch_Points__Pull_RangeCompleted(Me, New Punch_Points__Pull_RangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pulsar/actions/Punch_Points__Pull_Range_v2", RequestNamespace:="http://wser.callservice.example/pulsar/actions/", ResponseNamespace:="http://wser.callservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Punch_Points__Pull_Range_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String) As String
            ' The flow matches the month-based range call, but the bounds travel as two Date
            ' values, serialized as dateTime elements named oStart and oEnd, in that order.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String)
            ' Like every short overload here, this one forwards with userState set to Nothing.
            Me.Punch_Points__Pull_Range_v2Async(sCode, oStart, oEnd, sPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String, ByVal userState As Object)
            ' This operation has its own cached delegate field, separate from the month-based
            ' range call, so each operation's completion reaches only its own handler.
            If (Me.Punch_Points__Pull_Range_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_Range_v2OperationCompleted = AddressOf Me.OnPunch_Points__Pull_Range_v2OperationCompleted
            End If
            ' The array order must match Punch_Points__Pull_Range_v2's declared parameters,
            ' because the same lookup by name applies as for the blocking call.
            Me.InvokeAsync("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer}, Me.Punch_Points__Pull_Range_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Pull_Range_v2OperationCompleted(ByVal arg As Object)
            ' Only the _v2 event is raised here, so a handler attached to the month-based range
            ' event never sees these replies.
            If (Not (Me.Punch_Points__Pull_Range_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Pull_Range_v2Completed(Me, New Punch_Points__Pull_Range_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pulsar/actions/Punch_Points__Load", RequestNamespace:="http://wser.callservice.example/pulsar/actions/", ResponseNamespace:="http://wser.callservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Punch_Points__Load(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' This covers a single month: sCode, iMonth and iYear are sent in that order. For
            ' example, iMonth=4 becomes an iMonth element holding 4, and the month is not checked
            ' against 1 to 12 before sending.
            Dim results() As Object = Me.Invoke("Punch_Points__Load", New Object() {sCode, iMonth, iYear})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.Punch_Points__LoadAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.Punch_Points__LoadOperationCompleted Is Nothing) Then
                Me.Punch_Points__LoadOperationCompleted = AddressOf Me.OnPunch_Points__LoadOperationCompleted
            End If
            ' The operation name is the same one the blocking Punch_Points__Load uses, so both
            ' paths read the same attribute and therefore send the same SOAP action.
            Me.InvokeAsync("Punch_Points__Load", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__LoadOperationCompleted(ByVal arg As Object)
            ' As in the other handlers, nothing is raised when no handler is attached, and the
            ' reply is discarded.
            If (Not (Me.Punch_Points__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__LoadCompleted(Me, New Punch_Points__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pulsar/actions/Punch_Points__Load_v2", RequestNamespace:="http://wser.callservice.example/pulsar/actions/", ResponseNamespace:="http://wser.callservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Punch_Points__Load_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Two Date values replace the month and year of Punch_Points__Load. The client sends
            ' dStart and dEnd as given, without checking that dStart comes first.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_v2Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' This field is separate from the Punch_Points__Load field, so load and load-by-dates
            ' completions never cross.
            If (Me.Punch_Points__Load_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_v2OperationCompleted = AddressOf Me.OnPunch_Points__Load_v2OperationCompleted
            End If
            ' Three arguments follow the declaration order of Punch_Points__Load_v2, and the reply
            ' arrives through the delegate cached just above.
            Me.InvokeAsync("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_v2OperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completed call ends here with its result ignored.
            If (Not (Me.Punch_Points__Load_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_v2Completed(Me, New Punch_Points__Load_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pulsar/actions/Punch_Points__Load_Totals", RequestNamespace:="http://wser.callservice.example/pulsar/actions/", ResponseNamespace:="http://wser.callservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Punch_Points__Load_Totals(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' This sends the same three arguments as Punch_Points__Load under a different SOAP
            ' action. The name string selects which method's attribute, and so which action,
            ' Invoke uses.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            ' A call started without userState cannot be singled out by CancelAsync.
            Me.Punch_Points__Load_TotalsAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' The totals delegate is cached the same way, once per proxy instance, on the first
            ' asynchronous totals call.
            If (Me.Punch_Points__Load_TotalsOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_TotalsOperationCompleted = AddressOf Me.OnPunch_Points__Load_TotalsOperationCompleted
            End If
            ' The call returns immediately, and the totals reply, error or cancellation comes back
            ' later through the cached delegate with userState returned unchanged.
            Me.InvokeAsync("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__Load_TotalsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
