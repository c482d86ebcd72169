' Adds SOAP report calls to a web-service client class that inherits SoapHttpClientProtocol. Each
' operation has three parts. The blocking method passes its arguments to Invoke and returns the
' first result as a string, and most of them also copy a second result back into the ByRef Er. The
' short Async overload forwards with a Nothing userState. The long overload assigns the
' per-operation callback delegate field on first use and calls InvokeAsync, whose completion goes
' to the matching On…OperationCompleted method, which raises a typed Completed event carrying
' results, error, cancellation flag and userState.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Document/literal wrapped style: the arguments travel as child elements of one request
        ''' element named after the operation in the shown namespace, and the first string becomes
        ''' the SOAPAction header that the server matches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.service.example/pserv/Report__BRAVEBEX_Breakout_Get_Source", RequestNamespace:="http://api.service.example/pserv/", ResponseNamespace:="http://api.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Breakout_Get_Source(ByRef Er As String, ByVal sCode As String) As String
            ' The array order follows the method's parameter order, and Er is sent as well, so its
            ' current value goes out with the request as well as coming back.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode})
            ' Invoke puts the return value at index 0 and the ByRef Er value at index 1, so on
            ' return the caller's Er holds whatever the service sent back, replacing what was
            ' passed in.
            Er = CStr(results(1))
            Return CStr(results(0))
        End Function
        
        ''' <summary>
        ''' Er is ByVal here because an asynchronous call cannot write back into the caller's
        ''' variable; the returned Er reaches the handler only through the Completed event's
        ''' arguments.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String)
            Me.Report__BRAVEBEX_Breakout_Get_SourceAsync(Er, sCode, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Breakout_Get_SourceAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' The delegate is created once and kept in the field, so every later async call of
            ' this operation reuses the same callback.
            If (Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted
            End If
            ' InvokeAsync returns without waiting; when the reply or a failure arrives, the stored
            ' callback receives an InvokeCompletedEventArgs holding the same userState passed
            ' here, which lets a handler tell overlapping calls apart.
            Me.InvokeAsync("Report__BRAVEBEX_Breakout_Get_Source", New Object() {Er, sCode}, Me.Report__BRAVEBEX_Breakout_Get_SourceOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Breakout_Get_SourceOperationCompleted(ByVal arg As Object)
            ' This is the backing field VB generates for the
            ' Report__BRAVEBEX_Breakout_Get_SourceCompleted event. When no handler is attached, the
            ' finished result is discarded without any error.
            If (Not (Me.Report__BRAVEBEX_Breakout_Get_SourceCompletedEvent) Is Nothing) Then
                ' The cast assumes InvokeAsync supplied this type; any other argument would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over, so the event args carry both the report
                ' string and the returned Er, and a failed call arrives through Error rather than
                ' as an exception thrown here.
                RaiseEvent Report__BRAVEBEX_Breakout_Get_SourceCompleted(Me, New Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request and response shape as the Get_Source call, with two dates added after
        ''' sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.service.example/pserv/Report__BRAVEBEX_Call_Totals", RequestNamespace:="http://api.service.example/pserv/", ResponseNamespace:="http://api.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Totals(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The two Date values are serialized by XmlSerializer as date-time elements, in the
            ' order sCode, sDate, eDate after Er.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate})
            Er = CStr(results(1))
            Return CStr(results(0))
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, as the other short overloads do.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Call_TotalsAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Call_TotalsAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Call_TotalsOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_TotalsOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_TotalsOperationCompleted
            End If
            ' The argument array must list the values in the same order as the synchronous call,
            ' because the wrapper element's children are produced in this order.
            Me.InvokeAsync("Report__BRAVEBEX_Call_Totals", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_TotalsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Call_TotalsOperationCompleted(ByVal arg As Object)
            ' As with Get_Source, a finished call is dropped silently when no handler is attached.
            If (Not (Me.Report__BRAVEBEX_Call_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Call_TotalsCompleted(Me, New Report__BRAVEBEX_Call_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation has no Er parameter, so the reply carries only the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.service.example/pserv/Report__BRAVEBEX_Get_Providers", RequestNamespace:="http://api.service.example/pserv/", ResponseNamespace:="http://api.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Get_Providers(ByVal sCode As String) As String
            ' Only the service's string return value at index 0 comes back here, and it is
            ' returned directly.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Get_Providers", New Object() {sCode})
            Return CStr(results(0))
        End Function
        
        ''' <summary>
        ''' userState is Nothing here, so a handler cannot tell apart two overlapping calls started
        ''' through this overload.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String)
            Me.Report__BRAVEBEX_Get_ProvidersAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub Report__BRAVEBEX_Get_ProvidersAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Get_ProvidersOperationCompleted
            End If
            ' The array holds only sCode, matching the single request element sent by the blocking
            ' version.
            Me.InvokeAsync("Report__BRAVEBEX_Get_Providers", New Object() {sCode}, Me.Report__BRAVEBEX_Get_ProvidersOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Get_ProvidersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Get_ProvidersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive a one-element Results array, since there is no Er to
                ' return.
                RaiseEvent Report__BRAVEBEX_Get_ProvidersCompleted(Me, New Report__BRAVEBEX_Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same code and date range as Call_Totals plus sLocs, which is sent unchanged as
        ''' one string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.service.example/pserv/Report__Vehicle_Open_Breakdown_Load", RequestNamespace:="http://api.service.example/pserv/", ResponseNamespace:="http://api.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Vehicle_Open_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Five values go out in order Er, sCode, sDate, eDate, sLocs; the reply again gives
            ' the report at index 0 and Er at index 1.
            Dim results() As Object = Me.Invoke("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            Er = CStr(results(1))
            Return CStr(results(0))
        End Function
        
        ''' <summary>
        ''' Forwards every argument unchanged and adds a Nothing userState.
        ''' </summary>
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Vehicle_Open_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Report__Vehicle_Open_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted
            End If
            ' Completion runs OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted through the
            ' delegate stored above.
            Me.InvokeAsync("Report__Vehicle_Open_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Vehicle_Open_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Vehicle_Open_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' Nothing is raised unless a handler has subscribed to
            ' Report__Vehicle_Open_Breakdown_LoadCompleted.
            If (Not (Me.Report__Vehicle_Open_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Vehicle_Open_Breakdown_LoadCompleted(Me, New Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list and SOAP settings as Vehicle_Open_Breakdown_Load, differing only in
        ''' the action and element name sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.service.example/pserv/Report__Call_Type_Breakdown_Load", RequestNamespace:="http://api.service.example/pserv/", ResponseNamespace:="http://api.service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Er is sent and then replaced by results(1), the same way as in the other report
            ' loads.
            Dim results() As Object = Me.Invoke("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            Er = CStr(results(1))
            Return CStr(results(0))
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as userState and delegates to the full overload.
        ''' </summary>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The delegate field is assigned only when empty, so repeated calls do not rebuild it.
            If (Me.Report__Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' The callback receives an InvokeCompletedEventArgs whose Results hold the report
            ' string and the returned Er, in that order.
            Me.InvokeAsync("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
