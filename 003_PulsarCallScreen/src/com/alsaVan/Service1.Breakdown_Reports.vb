' Client-side SOAP proxy calls for four report operations, each offered as a blocking call and as
' an event-based asynchronous call. The blocking form packs its arguments into an object array,
' passes it to the inherited Invoke, and unpacks the returned array: slot 0 holds the result
' string and slot 1, when present, the returned Er text. The asynchronous form stores a completion
' delegate in a field the first time it is used and starts InvokeAsync with it. That delegate
' later raises a matching Completed event carrying the results, error, cancel flag and caller
' state. All four operations follow the same pattern, so a change to one usually has to be
' repeated in the others.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Document/literal wrapped binding: the parameters travel as child elements of a wrapper
        ''' element named after the operation in the given namespace, and the first argument is the
        ''' SOAPAction sent with the request. The action, the names and the namespaces have to match
        ''' what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__BRAVEBEX_Breakout_Get_Source", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Breakout_Get_Source(ByRef Er As String, ByVal sCode As String) As String
            ' Er is ByRef, so its current value is sent in the request as well as returned. The
            ' array order has to follow the parameter order of the method.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode})
            ' Invoke places the return value first and then each ByRef parameter in declaration
            ' order, so the returned Er text is in slot 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the caller state, so a Completed handler cannot tell this call apart
        ''' from others by its UserState.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String)
            Me.Report__BRAVEBEX_Breakout_Get_SourceAsync(Er, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er is taken ByVal here, so the text returned by the service reaches the caller only
        ''' through the Completed event's results, not through this argument.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in the field, so later calls
            ' reuse the same instance.
            If (Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted
            End If
            ' Returns at once; the reply is delivered later to the stored callback, which raises
            ' the Completed event.
            Me.InvokeAsync("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode}, Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the reply is dropped without notice, and so is any error.
            If (Not (Me.Report__BRAVEBEX_Breakout_Get_SourceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on, so the event args find the return value in
                ' slot 0 and Er in slot 1, the same layout as the blocking call.
                RaiseEvent Report__BRAVEBEX_Breakout_Get_SourceCompleted(Me, New Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__BRAVEBEX_Call_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Totals(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The arguments go as sCode, then the start and end dates as typed Date values, in
            ' declaration order.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate})
            ' Same layout as the other calls: the result is in slot 0 and the returned Er is in
            ' slot 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Call_TotalsAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' Same lazy, one-time creation of the callback as for the other operations.
            If (Me.Report__BRAVEBEX_Call_TotalsOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_TotalsOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_TotalsOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Call_TotalsOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the totals reply and any error are discarded.
            If (Not (Me.Report__BRAVEBEX_Call_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Call_TotalsCompleted(Me, New Report__BRAVEBEX_Call_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other three operations, this one has no Er parameter, so the reply carries
        ''' only the result string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__BRAVEBEX_Get_Providers", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Get_Providers(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Get_Providers", New Object() {sCode})
            ' Only slot 0 exists in the results array, since no parameter is returned by
            ' reference.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String)
            Me.Report__BRAVEBEX_Get_ProvidersAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Get_ProvidersOperationCompleted
            End If
            ' The request array holds only sCode; the completion delegate and userState go to
            ' InvokeAsync separately.
            Me.InvokeAsync("Report__BRAVEBEX_Get_Providers", New Object() {sCode}, Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Get_ProvidersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Get_ProvidersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results here hold just the result string, so the event args must not look for an
                ' Er slot.
                RaiseEvent Report__BRAVEBEX_Get_ProvidersCompleted(Me, New Report__BRAVEBEX_Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__Vehicle_Open_Breakdown_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Vehicle_Open_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' sLocs is sent as a single string after the date range; the five arguments follow
            ' declaration order.
            Dim results() As Object = Me.Invoke("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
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
            ' The argument array must match the blocking call above, because both send the same
            ' operation.
            Me.InvokeAsync("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Vehicle_Open_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so a handler should check them
                ' before using the results.
                RaiseEvent Report__Vehicle_Open_Breakdown_LoadCompleted(Me, New Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
