' Calls four report operations of a SOAP web service, each exposed as a blocking function, a pair
' of Async overloads and a private completion handler. The blocking function sends its arguments
' through Invoke and unpacks the returned object array: slot 0 is the operation's string result,
' and slot 1, when present, is the new value of the ByRef Er argument. The Async overloads pass
' the same argument array to InvokeAsync along with a per-operation callback delegate kept in a
' field of the class. That callback then raises a matching Completed event carrying the results,
' the error, the cancel flag and the caller's state.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Document-literal, wrapped style: the arguments travel as child elements of one request
        ''' element named after the operation, in the namespace given here, and the first attribute
        ''' argument is the SOAPAction header value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__BRAVEBEX_Breakout_Get_Source", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Breakout_Get_Source(ByRef Er As String, ByVal sCode As String) As String
            ' Er is sent to the service as well as read back, so the value the caller passes in is
            ' part of the request; the order of this array must match the declared parameter
            ' order, because Invoke maps values to parameters by position.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode})
            ' Invoke puts the return value first and ByRef values after it, so slot 1 holds the
            ' service's Er, which this assignment hands back to the caller through the ByRef
            ' parameter.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the Completed event for a call started this way reports
        ''' Nothing as its UserState.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String)
            Me.Report__BRAVEBEX_Breakout_Get_SourceAsync(Er, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er is ByVal here, unlike in the blocking version, so the service's updated Er can only
        ''' reach the caller through the Results carried by the Completed event.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call and reused by every later
            ' one.
            If (Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode}, Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes; if no handler is attached to the Completed event, the
        ''' outcome, including any error, is dropped.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent field is the backing field Visual Basic generates for the event;
            ' it is Nothing while no handler is subscribed.
            If (Not (Me.Report__BRAVEBEX_Breakout_Get_SourceCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs as the plain Object argument, so
                ' this cast holds for calls started by the overloads above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same object array that the blocking call unpacks, so slot 0 is
                ' the report string and slot 1 the returned Er.
                RaiseEvent Report__BRAVEBEX_Breakout_Get_SourceCompleted(Me, New Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped, literal binding as the operation above; only the operation name and the
        ''' action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__BRAVEBEX_Call_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Totals(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The two Date values are sent as XML date-time elements in the order sCode, sDate,
            ' eDate, matching the declared parameters.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate})
            ' Slot 1 again carries the service's Er back through the ByRef parameter.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Call_TotalsAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other async operations; Er is sent but its returned
        ''' value arrives only in the event's Results.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Call_TotalsOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_TotalsOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_TotalsOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Call_TotalsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to Report__BRAVEBEX_Call_TotalsCompleted, the finished call is
            ' ignored.
            If (Not (Me.Report__BRAVEBEX_Call_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Call_TotalsCompleted(Me, New Report__BRAVEBEX_Call_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation has no Er parameter, so its response carries only the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__BRAVEBEX_Get_Providers", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Get_Providers(ByVal sCode As String) As String
            ' The array holds just sCode, and the single slot of results is the returned string.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Get_Providers", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String)
            Me.Report__BRAVEBEX_Get_ProvidersAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Get_ProvidersOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Get_Providers", New Object() {sCode}, Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Get_ProvidersOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the providers result and any error are discarded.
            If (Not (Me.Report__BRAVEBEX_Get_ProvidersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Get_ProvidersCompleted(Me, New Report__BRAVEBEX_Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds sLocs, sent as one string element after the two dates.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__Vehicle_Open_Breakdown_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Vehicle_Open_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' The argument order Er, sCode, sDate, eDate, sLocs must match the declared parameters
            ' for the positional mapping to hold.
            Dim results() As Object = Me.Invoke("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' Slot 1 is the service's Er, copied back to the caller.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Vehicle_Open_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted
            End If
            ' The argument array mirrors the blocking call; the completion callback is the
            ' delegate prepared just above.
            Me.InvokeAsync("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to Report__Vehicle_Open_Breakdown_LoadCompleted, the completed
            ' call is dropped.
            If (Not (Me.Report__Vehicle_Open_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Vehicle_Open_Breakdown_LoadCompleted(Me, New Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
