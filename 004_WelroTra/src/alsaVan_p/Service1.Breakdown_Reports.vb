' Calls report operations on a remote SOAP web service, and each operation is offered both as a
' blocking call and as an event-based asynchronous call. The blocking form passes its arguments to
' Invoke under the operation name and unpacks the returned object array. The report text is at
' index 0 and, for operations that carry Er, the service's updated Er is at index 1. The
' asynchronous form hands the same argument array to InvokeAsync along with a completion delegate
' that is created on first use and kept on the instance. When the request finishes, that delegate
' wraps the outcome in an event-args object and raises the matching Completed event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first attribute argument is sent as the SOAPAction header. With Wrapped and Literal,
        ''' the request body is one element named after the operation in the given namespace, with
        ''' each parameter as a child element in argument order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Breakout_Get_Source", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__BRAVEBEX_Breakout_Get_Source(ByRef Er As String, ByVal sCode As String) As String
            ' The array order must match the parameter order, because the serializer maps elements
            ' by position to the method's parameters.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode})
            ' Invoke returns the return value first, then each ByRef parameter in declaration
            ' order. So index 1 holds the Er value sent back by the service, and it overwrites
            ' whatever the caller passed in.
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal here, so the caller never sees the service's Er from this call. It can only
        ''' be read from the event args' results in the Completed handler.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String)
            Me.Report__BRAVEBEX_Breakout_Get_SourceAsync(Er, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState travels with the request and comes back unchanged in the event args. This lets
        ''' a handler tell apart several requests that are outstanding at the same time.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' The delegate is built lazily once and then reused, so each asynchronous call does
            ' not allocate a new one.
            If (Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode}, Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this delegate when the request finishes, fails or is cancelled, and
        ''' passes an InvokeCompletedEventArgs as a plain Object.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the outcome, including any error, is dropped without
            ' notice.
            If (Not (Me.Report__BRAVEBEX_Breakout_Get_SourceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is passed on as is. The event-args type decides how to
                ' read the return value and Er out of it.
                RaiseEvent Report__BRAVEBEX_Breakout_Get_SourceCompleted(Me, New Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same SOAP shape as the other operations, with two extra Date parameters
        ''' that are serialized as XML dateTime values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Call_Totals", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__BRAVEBEX_Call_Totals(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The dates are sent exactly as given. Nothing here checks that sDate falls before
            ' eDate.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate})
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' This forwards to the overload below with a null userState, so the Completed handler gets
        ''' Nothing as UserState.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Call_TotalsAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Call_TotalsOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_TotalsOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_TotalsOperationCompleted
            End If
            ' The argument order here must match the synchronous call so that the service receives
            ' the same parameters.
            Me.InvokeAsync("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Call_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Call_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Call_TotalsCompleted(Me, New Report__BRAVEBEX_Call_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation has no Er parameter, so its response carries only the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Get_Providers", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__BRAVEBEX_Get_Providers(ByVal sCode As String) As String
            ' The parameter array has one element, and only index 0 is read back. Reading index 1
            ' here would go out of bounds.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Get_Providers", New Object() {sCode})
            Return CType(results(0), String)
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
            If (Not (Me.Report__BRAVEBEX_Get_ProvidersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Get_ProvidersCompleted(Me, New Report__BRAVEBEX_Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sLocs is passed through as one string. Any splitting or meaning of its content is left
        ''' to the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Vehicle_Open_Breakdown_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__Vehicle_Open_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' For example, a call with five arguments gets back an array whose index 0 is the
            ' report string and whose index 1 is Er, since Er is the only ByRef parameter.
            Dim results() As Object = Me.Invoke("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function
        
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Vehicle_Open_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' This follows the same lazy-delegate pattern as the other asynchronous calls, keyed to
        ''' this operation's own delegate and Completed event.
        ''' </summary>
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted
            End If
            ' Er goes out as the caller's initial value. The service's reply to it arrives only in
            ' the event args.
            Me.InvokeAsync("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The arg parameter is cast directly. Anything other than an InvokeCompletedEventArgs
        ''' would throw an InvalidCastException here.
        ''' </summary>
        Private Sub OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Vehicle_Open_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Vehicle_Open_Breakdown_LoadCompleted(Me, New Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same parameter list and response shape as the vehicle breakdown load, but
        ''' it targets a different operation name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Call_Type_Breakdown_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Report__Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke raises a SoapException when the service returns a fault, so the Er assignment
            ' below runs only on a normal response.
            Dim results() As Object = Me.Invoke("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function
        
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps its own completion delegate, so results from different operations
        ''' are never routed to another operation's event.
        ''' </summary>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' InvokeAsync returns right away, and the outcome is reported later through this
            ' operation's completion delegate.
            Me.InvokeAsync("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
