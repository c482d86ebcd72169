' Wraps a set of remote SOAP operations so callers can run each one either blocking or in the
' background through the SoapHttpClientProtocol base class. Every operation has the same shape: a
' synchronous function that packs its arguments into an object array and converts the first
' result, two async overloads where the shorter one forwards a Nothing userState, and a private
' callback that turns the base class's completion data into a typed event. Each async pair shares
' one lazily created callback delegate field. The name strings, action names and parameter names
' together form the wire contract and must stay in step with the service.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces.
        ''' Literal use with Wrapped style means the body is one element named after the operation,
        ''' with one child element per parameter named exactly as the VB parameter. Renaming sCode,
        ''' lID or sBy therefore changes the XML sent, even though VB callers would still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Approve", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Approve(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String) As Boolean
            ' Invoke blocks until the HTTP response arrives, looks up this method's SOAP settings
            ' by the name string, and serializes the array in order. The string must match the VB
            ' method name, and the array order must match the parameter list. A SOAP fault or
            ' transport failure surfaces here as an exception, not as a False result.
            Dim results() As Object = Me.Invoke("CC__Approve", New Object() {sCode, lID, sBy})
            ' The results array holds the return value first, followed by any ByRef values.
            ' Because Option Strict is Off, CType converts the boxed value at run time, so a
            ' Boolean already deserialized from the response is simply unboxed.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Shorter overload for callers that do not need to tell concurrent calls apart; passing
        ''' Nothing as userState means the completed event carries no caller token.
        ''' </summary>
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String)
            Me.CC__ApproveAsync(sCode, lID, sBy, Nothing)
        End Sub
        
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal userState As Object)
            ' The delegate is created on the first async call and reused afterward, so every
            ' CC__Approve call made through this instance posts back to the same private handler.
            If (Me.CC__ApproveOperationCompleted Is Nothing) Then
                Me.CC__ApproveOperationCompleted = AddressOf Me.OnCC__ApproveOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. The base class
            ' posts the callback to the synchronization context captured at this point, so a UI
            ' caller gets its event on the UI thread. Two overlapping calls that share the same
            ' non-Nothing userState are refused by the base class.
            Me.InvokeAsync("CC__Approve", New Object() {sCode, lID, sBy}, Me.CC__ApproveOperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__ApproveOperationCompleted(ByVal arg As Object)
            ' Reading the compiler-provided backing field of the event checks whether any handler
            ' is attached. With no handler, the finished call is dropped silently, and that
            ' includes any error it carried.
            If (Not (Me.CC__ApproveCompletedEvent) Is Nothing) Then
                ' The base class always hands an InvokeCompletedEventArgs to this callback, so the
                ' cast from Object holds for callbacks reached through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. Handlers
                ' should check Error and Cancelled before reading the result, because Results is
                ' not filled in when the call failed.
                RaiseEvent CC__ApproveCompleted(Me, New CC__ApproveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three inputs and Boolean result as CC__Approve, but under its own action name, so
        ''' the service tells the two apart by the SOAPAction header and the wrapper element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Decline", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Decline(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String) As Boolean
            ' The "CC__Decline" string drives the reflection lookup in Invoke, so it must be
            ' changed together with the method name if the method is ever renamed.
            Dim results() As Object = Me.Invoke("CC__Decline", New Object() {sCode, lID, sBy})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CC__DeclineAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String)
            Me.CC__DeclineAsync(sCode, lID, sBy, Nothing)
        End Sub
        
        Public Overloads Sub CC__DeclineAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal userState As Object)
            ' The decline callback field is separate from the approve field, so each operation's
            ' completion is routed to its own event.
            If (Me.CC__DeclineOperationCompleted Is Nothing) Then
                Me.CC__DeclineOperationCompleted = AddressOf Me.OnCC__DeclineOperationCompleted
            End If
            ' The argument array built here must match the order used by the synchronous
            ' CC__Decline, or the background and blocking paths would send different payloads.
            Me.InvokeAsync("CC__Decline", New Object() {sCode, lID, sBy}, Me.CC__DeclineOperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__DeclineOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, a failed decline leaves no trace on the client side.
            If (Not (Me.CC__DeclineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__DeclineCompleted(Me, New CC__DeclineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two extra inputs go on the wire as elements named sResponce and sRefNum. The
        ''' spelling of sResponce is part of the contract, so correcting it here alone would send an
        ''' element the service may not recognise.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Approve_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Approve_v2(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String) As Boolean
            ' The five-element array follows the parameter order. For example, arguments ("A", 7,
            ' "B", "C", "D") become the elements sCode=A, lID=7, sBy=B, sResponce=C, sRefNum=D.
            Dim results() As Object = Me.Invoke("CC__Approve_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CC__Approve_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String)
            Me.CC__Approve_v2Async(sCode, lID, sBy, sResponce, sRefNum, Nothing)
        End Sub
        
        Public Overloads Sub CC__Approve_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String, ByVal userState As Object)
            ' Created once per instance, just like the delegates of the other operations.
            If (Me.CC__Approve_v2OperationCompleted Is Nothing) Then
                Me.CC__Approve_v2OperationCompleted = AddressOf Me.OnCC__Approve_v2OperationCompleted
            End If
            ' userState is passed to the base class as given and returned unchanged in the
            ' completed event, where the caller can use it to match the reply to its request.
            Me.InvokeAsync("CC__Approve_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum}, Me.CC__Approve_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__Approve_v2OperationCompleted(ByVal arg As Object)
            ' With no subscriber, both the Boolean result and any error are discarded.
            If (Not (Me.CC__Approve_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__Approve_v2Completed(Me, New CC__Approve_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same five inputs as CC__Approve_v2. Only the action and wrapper element names differ, so
        ''' a call sent under the wrong method reaches the other operation on the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Decline_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Decline_v2(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String) As Boolean
            ' Sends all five values in order; a Nothing string is still passed through for
            ' serialization and is not replaced on the client.
            Dim results() As Object = Me.Invoke("CC__Decline_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CC__Decline_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String)
            Me.CC__Decline_v2Async(sCode, lID, sBy, sResponce, sRefNum, Nothing)
        End Sub
        
        Public Overloads Sub CC__Decline_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String, ByVal userState As Object)
            ' The lazy assignment means the first async decline call pays the small cost of
            ' creating the delegate.
            If (Me.CC__Decline_v2OperationCompleted Is Nothing) Then
                Me.CC__Decline_v2OperationCompleted = AddressOf Me.OnCC__Decline_v2OperationCompleted
            End If
            Me.InvokeAsync("CC__Decline_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum}, Me.CC__Decline_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__Decline_v2OperationCompleted(ByVal arg As Object)
            ' Same guard as the other callbacks: the completion is dropped when nothing is
            ' subscribed.
            If (Not (Me.CC__Decline_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__Decline_v2Completed(Me, New CC__Decline_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iUser is a VB Integer and travels as a 32-bit integer element; sData is sent as it is,
        ''' with no client-side formatting or checks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/App_Tracker__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function App_Tracker__Insert(ByVal sCode As String, ByVal sData As String, ByVal iUser As Integer) As Boolean
            ' The array order sCode, sData, iUser must match the declared parameter order for the
            ' serialized request to line up with the parameter names.
            Dim results() As Object = Me.Invoke("App_Tracker__Insert", New Object() {sCode, sData, iUser})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub App_Tracker__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal iUser As Integer)
            Me.App_Tracker__InsertAsync(sCode, sData, iUser, Nothing)
        End Sub
        
        Public Overloads Sub App_Tracker__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal iUser As Integer, ByVal userState As Object)
            ' This operation keeps its own delegate field, so its completions never reach another
            ' operation's handler.
            If (Me.App_Tracker__InsertOperationCompleted Is Nothing) Then
                Me.App_Tracker__InsertOperationCompleted = AddressOf Me.OnApp_Tracker__InsertOperationCompleted
            End If
            ' Fire-and-forget from the caller's view; the Boolean outcome is only visible through
            ' the completed event.
            Me.InvokeAsync("App_Tracker__Insert", New Object() {sCode, sData, iUser}, Me.App_Tracker__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnApp_Tracker__InsertOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the insert still runs on the service, but the client never
            ' sees whether it succeeded.
            If (Not (Me.App_Tracker__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent App_Tracker__InsertCompleted(Me, New App_Tracker__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The range is sent as four separate integers, a start month and year plus an end month
        ''' and year, along with sPer. The client does not validate them, so a month of 0 or 13, or
        ''' an end before the start, reaches the service unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Pull_Range", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Pull_Range(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String) As String
            ' A query with iSMonth 3 and iEMonth 5 in the same year travels as sCode, 3, year, 5,
            ' year, sPer, in that order. The reply is one string whose format is decided by the
            ' service.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String)
            ' Forwards with a Nothing userState, so the completed event cannot tell overlapping
            ' range pulls apart.
            Me.Punch_Points__Pull_RangeAsync(sCode, iSMonth, iSYear, iEMonth, iEYear, sPer, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String, ByVal userState As Object)
            If (Me.Punch_Points__Pull_RangeOperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_RangeOperationCompleted = AddressOf Me.OnPunch_Points__Pull_RangeOperationCompleted
            End If
            ' The argument order here repeats that of the synchronous call; both must change
            ' together if a parameter is added.
            Me.InvokeAsync("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer}, Me.Punch_Points__Pull_RangeOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Pull_RangeOperationCompleted(ByVal arg As Object)
            ' If nothing is subscribed, the pulled string is discarded.
            If (Not (Me.Punch_Points__Pull_RangeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Pull_RangeCompleted(Me, New Punch_Points__Pull_RangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The v2 form takes whole Date values instead of month and year integers. Each Date is
        ''' serialized as an xsd:dateTime, so its time part and Kind travel with it, and a time-zone
        ''' offset is written or left out depending on the Kind.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Pull_Range_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Pull_Range_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String) As String
            ' oStart and oEnd are sent as given; the client does not check that oStart precedes
            ' oEnd.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String)
            Me.Punch_Points__Pull_Range_v2Async(sCode, oStart, oEnd, sPer, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String, ByVal userState As Object)
            ' The v2 callback is separate from the integer-range version, so subscribers to one
            ' event never receive the other's results.
            If (Me.Punch_Points__Pull_Range_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_Range_v2OperationCompleted = AddressOf Me.OnPunch_Points__Pull_Range_v2OperationCompleted
            End If
            ' Uses the same argument order as the blocking v2 call.
            Me.InvokeAsync("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer}, Me.Punch_Points__Pull_Range_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Pull_Range_v2OperationCompleted(ByVal arg As Object)
            ' The completed event carries the string result in Results, which is valid only when
            ' Error is Nothing.
            If (Not (Me.Punch_Points__Pull_Range_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Pull_Range_v2Completed(Me, New Punch_Points__Pull_Range_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loads one month's data, with iMonth and iYear passed as plain integers and no
        ''' client-side range check; the result is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' CType to String with Option Strict Off yields Nothing if the response carries no
            ' value for the result.
            Dim results() As Object = Me.Invoke("Punch_Points__Load", New Object() {sCode, iMonth, iYear})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.Punch_Points__LoadAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' The delegate is cached, so repeated async loads reuse one callback target.
            If (Me.Punch_Points__LoadOperationCompleted Is Nothing) Then
                Me.Punch_Points__LoadOperationCompleted = AddressOf Me.OnPunch_Points__LoadOperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__LoadOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the loaded string is discarded.
            If (Not (Me.Punch_Points__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__LoadCompleted(Me, New Punch_Points__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Date-range counterpart of Punch_Points__Load, with the same time-zone behaviour on
        ''' dStart and dEnd as the other Date-based operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Load_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' The array order sCode, dStart, dEnd matches the declared parameters and thus the
            ' wrapped element order.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_v2Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' Own delegate field; not shared with the month-based load.
            If (Me.Punch_Points__Load_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_v2OperationCompleted = AddressOf Me.OnPunch_Points__Load_v2OperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_v2OperationCompleted(ByVal arg As Object)
            ' The same guard as elsewhere, so an unobserved failure leaves no trace.
            If (Not (Me.Punch_Points__Load_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_v2Completed(Me, New Punch_Points__Load_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns totals for one month as a string; the month and year are sent as integers, as in
        ''' Punch_Points__Load.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Load_Totals", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' Blocks until the service replies; a fault is raised as an exception from Invoke.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.Punch_Points__Load_TotalsAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' Created once and reused for each later totals call on this instance.
            If (Me.Punch_Points__Load_TotalsOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_TotalsOperationCompleted = AddressOf Me.OnPunch_Points__Load_TotalsOperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__Load_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_TotalsOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the totals string is discarded.
            If (Not (Me.Punch_Points__Load_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_TotalsCompleted(Me, New Punch_Points__Load_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Date-range form of the totals request; the action name ends in __By_date, and that exact
        ''' spelling must match the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Load_Totals__By_date", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' The array order must match the parameter list for the wrapped elements to be named
            ' correctly.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_Totals__By_dateAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' Each date-based totals variant keeps its own delegate field.
            If (Me.Punch_Points__Load_Totals__By_dateOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_dateOperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_dateOperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_dateOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_Totals__By_dateOperationCompleted(ByVal arg As Object)
            ' The completion is dropped when nothing is subscribed.
            If (Not (Me.Punch_Points__Load_Totals__By_dateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_Totals__By_dateCompleted(Me, New Punch_Points__Load_Totals__By_dateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs and string result as Punch_Points__Load_Totals__By_date, but a separate
        ''' action, so the service may answer differently even for identical arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Load_Totals__By_date__v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date__v3(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' The action string includes the __v3 suffix; sending it without that suffix would
            ' reach the earlier operation instead.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_Totals__By_date__v3Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' Separate from the __By_date field, so the two totals variants raise different
            ' events.
            If (Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_date__v3OperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_Totals__By_date__v3OperationCompleted(ByVal arg As Object)
            ' Only subscribers of the v3 event are notified of v3 results.
            If (Not (Me.Punch_Points__Load_Totals__By_date__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_Totals__By_date__v3Completed(Me, New Punch_Points__Load_Totals__By_date__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long, unlike the Boolean inserts above. oPoints is a Single, so fractional
        ''' values carry float precision, for example 0.1 is stored as roughly 0.100000001490116
        ''' before it is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Punch_Points__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Insert(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String) As Long
            ' DT_Stamp goes on the wire as an xsd:dateTime, so its Kind decides whether a
            ' time-zone offset is included.
            Dim results() As Object = Me.Invoke("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID})
            ' The Long comes from results(0); a fault raises an exception before this line, so no
            ' fallback value is produced on failure.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String)
            Me.Punch_Points__InsertAsync(sCode, DT_Stamp, oPoints, sReason, sPer_ID, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String, ByVal userState As Object)
            ' Cached the first time an async insert runs on this instance.
            If (Me.Punch_Points__InsertOperationCompleted Is Nothing) Then
                Me.Punch_Points__InsertOperationCompleted = AddressOf Me.OnPunch_Points__InsertOperationCompleted
            End If
            ' The argument order matches the blocking insert: code, stamp, points, reason, person
            ' id.
            Me.InvokeAsync("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID}, Me.Punch_Points__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__InsertOperationCompleted(ByVal arg As Object)
            ' The Long result reaches the caller only through the completed event, and only when a
            ' handler is attached.
            If (Not (Me.Punch_Points__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__InsertCompleted(Me, New Punch_Points__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ER is ByRef, which makes it an in/out parameter: its current value is sent in the
        ''' request, and the value from the response replaces it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load_Personnel_SEC_Ver_3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_3(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' ER is sent as the third element, so its incoming value is part of the request
            ' payload.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER})
            ' The results array is ordered with the return value at index 0 and the ByRef value at
            ' index 1. A reply of {"X", "E"} therefore sets ER to "E" and returns "X".
            ER = CType(results(1),String)
            ' The caller's ER has already been overwritten by the time the function returns.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async overloads take ER by value, so no caller variable is updated; the returned ER
        ''' arrives only with the completed event's results.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            Me.Load_Personnel_SEC_Ver_3Async(sCode, POB, ER, Nothing)
        End Sub
        
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            If (Me.Load_Personnel_SEC_Ver_3OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_3OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_3OperationCompleted
            End If
            ' ER is sent with its input value just as in the blocking call, but the output copy is
            ' never written back here.
            Me.InvokeAsync("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_3OperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad_Personnel_SEC_Ver_3OperationCompleted(ByVal arg As Object)
            ' With no subscriber, both the result string and the returned ER are discarded.
            If (Not (Me.Load_Personnel_SEC_Ver_3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole results array is passed through, so both the return value and the
                ' returned ER reach the event.
                RaiseEvent Load_Personnel_SEC_Ver_3Completed(Me, New Load_Personnel_SEC_Ver_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
