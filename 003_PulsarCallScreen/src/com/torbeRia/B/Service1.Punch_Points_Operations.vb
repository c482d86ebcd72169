' Adds the punch-points operations to the Service1 SOAP client proxy, with five remote calls that
' each return the service's reply as a String. Each call has a blocking function that passes its
' arguments to Invoke and casts the first result, plus two Async overloads, where the shorter one
' passes Nothing as user state to the longer one. The longer overload creates its per-operation
' completion delegate on first use, keeps it in a field, and hands the call to InvokeAsync. The
' completion handler turns the framework's InvokeCompletedEventArgs into an event specific to that
' operation. The v2 calls take Date bounds where the first versions take integer month and year
' pairs.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Wrapped literal style sends a request element named after the method, with one child
        ''' element for each parameter name, so renaming a parameter here changes what goes over the
        ''' wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Pull_Range", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Pull_Range(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String) As String
            ' The array order must match the parameter order that the service expects: sCode
            ' first, then start month, start year, end month, end year, and sPer last.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer})
            ' Invoke returns the response values in order, so index 0 is the operation's single
            ' return value, and a Nothing result becomes a Nothing String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so handlers of the completed event cannot tell these calls
        ''' apart by state.
        ''' </summary>
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String)
            Me.Punch_Points__Pull_RangeAsync(sCode, iSMonth, iSYear, iEMonth, iEYear, sPer, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String, ByVal userState As Object)
            ' Creates the delegate only once and reuses it for every later call, so repeated async
            ' calls do not allocate a new callback each time.
            If (Me.Punch_Points__Pull_RangeOperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_RangeOperationCompleted = AddressOf Me.OnPunch_Points__Pull_RangeOperationCompleted
            End If
            ' Returns at once, and the result arrives later through the delegate with userState
            ' attached, so the caller's token can be matched in the completed event.
            Me.InvokeAsync("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer}, Me.Punch_Points__Pull_RangeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, and its arg is the InvokeCompletedEventArgs that the
        ''' framework built for this call.
        ''' </summary>
        Private Sub OnPunch_Points__Pull_RangeOperationCompleted(ByVal arg As Object)
            ' CompletedEvent is the hidden backing field that Visual Basic creates for the event.
            ' When no handler is attached, the reply and any error are dropped without building
            ' event args.
            If (Not (Me.Punch_Points__Pull_RangeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, so subscribers must check
                ' Error before they read the result.
                RaiseEvent Punch_Points__Pull_RangeCompleted(Me, New Punch_Points__Pull_RangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Pull_Range_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Pull_Range_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String) As String
            ' Sends the two bounds as Date values in place of month and year integers, keeping
            ' sCode first and sPer last, as the first version does.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the five-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String)
            Me.Punch_Points__Pull_Range_v2Async(sCode, oStart, oEnd, sPer, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String, ByVal userState As Object)
            ' Uses its own delegate field, separate from the first version, so the two operations
            ' raise different events.
            If (Me.Punch_Points__Pull_Range_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_Range_v2OperationCompleted = AddressOf Me.OnPunch_Points__Pull_Range_v2OperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer}, Me.Punch_Points__Pull_Range_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Has the same shape as the Pull_Range handler, but raises the v2 event with its own event
        ''' args type.
        ''' </summary>
        Private Sub OnPunch_Points__Pull_Range_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__Pull_Range_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Pull_Range_v2Completed(Me, New Punch_Points__Pull_Range_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' Needs only one month and one year, packed as a three-element array in that order;
            ' for example, sCode "A", month 3 and year y sends {"A", 3, y}.
            Dim results() As Object = Me.Invoke("Punch_Points__Load", New Object() {sCode, iMonth, iYear})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand for the four-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.Punch_Points__LoadAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' Creates the Load callback only once, so later calls reuse the same delegate.
            If (Me.Punch_Points__LoadOperationCompleted Is Nothing) Then
                Me.Punch_Points__LoadOperationCompleted = AddressOf Me.OnPunch_Points__LoadOperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__LoadOperationCompleted(ByVal arg As Object)
            ' Does nothing when no one has subscribed to Punch_Points__LoadCompleted.
            If (Not (Me.Punch_Points__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__LoadCompleted(Me, New Punch_Points__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_v2(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Sends a Date start and end in that order after sCode, and swapping them would change
            ' the range sent to the service.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_v2Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same create-once delegate and InvokeAsync pattern as the other async
        ''' overloads.
        ''' </summary>
        Public Overloads Sub Punch_Points__Load_v2Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.Punch_Points__Load_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_v2OperationCompleted = AddressOf Me.OnPunch_Points__Load_v2OperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load_v2", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_v2OperationCompleted(ByVal arg As Object)
            ' Checks the v2 event's backing field, not the Load field, so each version's
            ' subscribers are notified separately.
            If (Not (Me.Punch_Points__Load_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_v2Completed(Me, New Punch_Points__Load_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_Totals", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' Sends the same three-value layout as Punch_Points__Load but names a different remote
            ' operation, and the string reply is returned unchanged.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that takes a user state, passing Nothing.
        ''' </summary>
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.Punch_Points__Load_TotalsAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Load_TotalsAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' On the first async Totals call, stores the address of
            ' OnPunch_Points__Load_TotalsOperationCompleted as the callback that InvokeAsync will
            ' later call.
            If (Me.Punch_Points__Load_TotalsOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_TotalsOperationCompleted = AddressOf Me.OnPunch_Points__Load_TotalsOperationCompleted
            End If
            ' Starts the Totals request in the background, and its result reaches callers only
            ' through the delegate stored above.
            Me.InvokeAsync("Punch_Points__Load_Totals", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__Load_TotalsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
