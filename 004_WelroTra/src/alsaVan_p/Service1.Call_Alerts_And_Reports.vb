' Client-side SOAP calls for a set of report, call-alert, make-lookup and e-mail operations on a
' remote web service, each offered as a blocking method, two asynchronous overloads and a
' completion callback. A blocking method packs its arguments into an object array in declared
' order and passes it to the base class Invoke together with its own name. It then casts element 0
' of the returned array to its result type, and where a ByRef Er exists it also copies element 1
' back into Er. The asynchronous overloads store a callback in a per-operation field the first
' time they run and hand it to InvokeAsync. When the call finishes, that callback repackages the
' results, error, cancelled flag and user state into the operation's own event args and raises the
' matching Completed event, but only when a handler is attached.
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
        ''' Starts the payroll-change report call without blocking the caller. The callback field is
        ''' filled only on first use and reused after that, so repeated calls do not create a new
        ''' delegate each time. The four arguments must keep the same order as the parameters of the
        ''' method named in the string, because the base class serializes them by position against
        ''' that method's SOAP metadata.
        ''' </summary>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Log_Payroll_Changes_LoadOperationCompleted Is Nothing) Then
                Me.Report__Log_Payroll_Changes_LoadOperationCompleted = AddressOf Me.OnReport__Log_Payroll_Changes_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. The server's reply, or the failure of the call, reaches
            ' the caller later through the Completed event and not as a return value here.
            Me.InvokeAsync("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate}, Me.Report__Log_Payroll_Changes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous payroll-change call finishes. It first checks the event's
        ''' hidden backing field, so no event args are built when nothing is subscribed. When
        ''' handlers exist, the results array, error, cancelled flag and user state are passed on
        ''' unchanged.
        ''' </summary>
        Private Sub OnReport__Log_Payroll_Changes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Log_Payroll_Changes_LoadCompletedEvent) Is Nothing) Then
                ' The cast expects the InvokeCompletedEventArgs that InvokeAsync supplies to its
                ' callback; any other object would raise InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Log_Payroll_Changes_LoadCompleted(Me, New Report__Log_Payroll_Changes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped: the request body is one element named after the operation in
        ''' the given namespace, with one child per parameter named exactly like that parameter.
        ''' Renaming sCode, sDate, eDate or sLocs therefore changes the XML the server receives. The
        ''' first argument is the SOAPAction value sent with the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__SEM_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error. Element 0 of the returned array holds the return value, and this operation
            ' has no ByRef parameters, so nothing else is read.
            Dim results() As Object = Me.Invoke("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as the user state, so a Completed handler cannot tell
        ''' several of these calls apart by their state object.
        ''' </summary>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__SEM_Calls_LoadAsync(sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' sDate and eDate are Date values and travel as XML dateTime; sLocs is sent unchanged as a
        ''' string. The userState given here comes back untouched in the Completed event args.
        ''' </summary>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__SEM_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs}, Me.Report__SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report__SEM_Calls_LoadCompleted with the raw results array, so reading the string
        ''' result depends on the args class taking element 0.
        ''' </summary>
        Private Sub OnReport__SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SEM_Calls_LoadCompleted(Me, New Report__SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wire layout as Report__SEM_Calls_Load, but with three parameters and no sLocs, so
        ''' the two operations cannot share an argument array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Admin_SEM_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Three-element array in the order sCode, sDate, eDate. Adding a parameter to the
            ' signature means adding it here at the same position.
            Dim results() As Object = Me.Invoke("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the four-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Admin_SEM_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field for this operation is separate from those of the other operations, so
        ''' completions of different operations never reach each other's handlers.
        ''' </summary>
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Admin_SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Admin_SEM_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__Admin_SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips all work when no handler is attached to Report__Admin_SEM_Calls_LoadCompleted.
        ''' </summary>
        Private Sub OnReport__Admin_SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Admin_SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Admin_SEM_Calls_LoadCompleted(Me, New Report__Admin_SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six parameters; the last one, iWhich, is an Integer and is serialized as an XML int,
        ''' while the rest are strings and dates.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Pulsar_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Pulsar_Billing(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer) As String
            ' The six values are boxed into the Object array in declared order. For example, a
            ' call with iWhich = 2 sends six child elements ending with iWhich, and the reply's
            ' single value lands in results(0).
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all six values and Nothing as user state to the seven-argument overload.
        ''' </summary>
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer)
            Me.Report__Pulsar_BillingAsync(sCode, sDate, eDate, sLocs, sAccount, iWhich, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same argument order as the blocking Report__Pulsar_Billing, which the base
        ''' class looks up by the name in the string.
        ''' </summary>
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer, ByVal userState As Object)
            If (Me.Report__Pulsar_BillingOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_BillingOperationCompleted = AddressOf Me.OnReport__Pulsar_BillingOperationCompleted
            End If
            Me.InvokeAsync("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich}, Me.Report__Pulsar_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies the completion data into Report__Pulsar_BillingCompletedEventArgs before raising
        ''' the event.
        ''' </summary>
        Private Sub OnReport__Pulsar_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Pulsar_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Pulsar_BillingCompleted(Me, New Report__Pulsar_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two strings and returns a Boolean instead of a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Pulsar_Billing_Done", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Pulsar_Billing_Done(ByVal sCode As String, ByVal sBox As String) As Boolean
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing_Done", New Object() {sCode, sBox})
            ' If the reply carries no value, results(0) is Nothing, and CType of Nothing to
            ' Boolean gives False. A False result alone therefore does not tell an empty reply
            ' from an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Two-argument shortcut with no user state.
        ''' </summary>
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Report__Pulsar_Billing_DoneAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends sCode and sBox in that order, matching the blocking method's parameters.
        ''' </summary>
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Report__Pulsar_Billing_DoneOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_Billing_DoneOperationCompleted = AddressOf Me.OnReport__Pulsar_Billing_DoneOperationCompleted
            End If
            Me.InvokeAsync("Report__Pulsar_Billing_Done", New Object() {sCode, sBox}, Me.Report__Pulsar_Billing_DoneOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Boolean result stays boxed inside invokeArgs.Results until the args class unpacks
        ''' it.
        ''' </summary>
        Private Sub OnReport__Pulsar_Billing_DoneOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Pulsar_Billing_DoneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Pulsar_Billing_DoneCompleted(Me, New Report__Pulsar_Billing_DoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is ByRef. Its current value is sent to the server as the first parameter, and after
        ''' the call it is overwritten with the value the server returns for it, even if the caller
        ''' ignores the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Load(ByRef Er As String, ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("Call_Alerts_Load", New Object() {Er, sCode})
            ' Element 0 is the return value, so the single ByRef value follows at index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is ByVal in the asynchronous overloads, so the caller's variable is never updated.
        ''' The value the server sends back for Er travels in the results array handed to the
        ''' Completed event args.
        ''' </summary>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String)
            Me.Call_Alerts_LoadAsync(Er, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The value of Er is still sent as the first request element, exactly as in the blocking
        ''' call.
        ''' </summary>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Call_Alerts_LoadOperationCompleted Is Nothing) Then
                Me.Call_Alerts_LoadOperationCompleted = AddressOf Me.OnCall_Alerts_LoadOperationCompleted
            End If
            Me.InvokeAsync("Call_Alerts_Load", New Object() {Er, sCode}, Me.Call_Alerts_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Call_Alerts_LoadCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnCall_Alerts_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_LoadCompleted(Me, New Call_Alerts_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sDate and eDate are Integer here, not Date as in the report methods, so they are
        ''' serialized as XML int rather than dateTime.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Add(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Seven arguments with Er first. After Invoke returns, Er is replaced by results(1)
            ' before the string result is returned.
            Dim results() As Object = Me.Invoke("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the seven values with Nothing as user state.
        ''' </summary>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            Me.Call_Alerts_AddAsync(Er, sCode, sData, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Argument order matches Call_Alerts_Add, and a misplaced value would be serialized under
        ''' the wrong parameter name or fail type conversion.
        ''' </summary>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_AddOperationCompleted Is Nothing) Then
                Me.Call_Alerts_AddOperationCompleted = AddressOf Me.OnCall_Alerts_AddOperationCompleted
            End If
            Me.InvokeAsync("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate}, Me.Call_Alerts_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the add call's outcome in Call_Alerts_AddCompletedEventArgs.
        ''' </summary>
        Private Sub OnCall_Alerts_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_AddCompleted(Me, New Call_Alerts_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as Call_Alerts_Add, with an extra string sVal inserted after sData. Every
        ''' later argument shifts one place in the array to keep positions aligned with the
        ''' parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Update(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Eight elements: Er, sCode, sData, sVal, iMake, iMod, sDate, eDate. Er is refreshed
            ' from results(1) afterward.
            Dim results() As Object = Me.Invoke("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Eight-argument shortcut that supplies no user state.
        ''' </summary>
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            Me.Call_Alerts_UpdateAsync(Er, sCode, sData, sVal, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same eight-value order as the blocking update call.
        ''' </summary>
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_UpdateOperationCompleted Is Nothing) Then
                Me.Call_Alerts_UpdateOperationCompleted = AddressOf Me.OnCall_Alerts_UpdateOperationCompleted
            End If
            Me.InvokeAsync("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate}, Me.Call_Alerts_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the update call's results, error and cancellation state through unchanged.
        ''' </summary>
        Private Sub OnCall_Alerts_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_UpdateCompleted(Me, New Call_Alerts_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sVal is an Integer here, whereas Call_Alerts_Update takes sVal as a String. The element
        ''' name is the same, but its XML type differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Delete(ByRef Er As String, ByVal sCode As String, ByVal sVal As Integer) As String
            ' Three-element array. Er comes back in results(1) and the string result in
            ' results(0).
            Dim results() As Object = Me.Invoke("Call_Alerts_Delete", New Object() {Er, sCode, sVal})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No user state is attached to this delete call.
        ''' </summary>
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer)
            Me.Call_Alerts_DeleteAsync(Er, sCode, sVal, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is assigned once and kept in Call_Alerts_DeleteOperationCompleted for later
        ''' calls.
        ''' </summary>
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_DeleteOperationCompleted Is Nothing) Then
                Me.Call_Alerts_DeleteOperationCompleted = AddressOf Me.OnCall_Alerts_DeleteOperationCompleted
            End If
            Me.InvokeAsync("Call_Alerts_Delete", New Object() {Er, sCode, sVal}, Me.Call_Alerts_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds Call_Alerts_DeleteCompletedEventArgs only when a subscriber exists.
        ''' </summary>
        Private Sub OnCall_Alerts_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_DeleteCompleted(Me, New Call_Alerts_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-parameter ByRef Er shape as Call_Alerts_Load. It differs only in the operation
        ''' name and SOAPAction, which the server uses to choose the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Load__Makes_Get_Data", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Makes_Get_Data(ByRef Er As String, ByVal sCode As String) As String
            ' Er is sent first, then sCode; results(1) then replaces Er.
            Dim results() As Object = Me.Invoke("Load__Makes_Get_Data", New Object() {Er, sCode})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shortcut overload with Nothing as user state.
        ''' </summary>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String)
            Me.Load__Makes_Get_DataAsync(Er, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same name string as the blocking method, so both reach the same server
        ''' operation.
        ''' </summary>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Load__Makes_Get_DataOperationCompleted Is Nothing) Then
                Me.Load__Makes_Get_DataOperationCompleted = AddressOf Me.OnLoad__Makes_Get_DataOperationCompleted
            End If
            Me.InvokeAsync("Load__Makes_Get_Data", New Object() {Er, sCode}, Me.Load__Makes_Get_DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the make-data results to Load__Makes_Get_DataCompleted handlers.
        ''' </summary>
        Private Sub OnLoad__Makes_Get_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Makes_Get_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Makes_Get_DataCompleted(Me, New Load__Makes_Get_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three parameters, all sent by value; only the string return value is read back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Total_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Total_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Returns whatever string the server placed in the first result element.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that takes a user state.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Total_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync reports completion through the stored callback rather than through a return
        ''' value.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' No event args are built when Report__BRAVEBEX_Total_Calls_LoadCompleted has no handler.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Total_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Total_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Total_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name passed to Invoke and InvokeAsync must equal this method's name
        ''' exactly, because the base class finds the SOAP metadata by looking up a method of that
        ''' name on this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Argument order sCode, sDate, eDate must match the parameter list above.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the per-provider totals call. The long name string must stay identical to the
        ''' blocking method's name.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the per-provider results to the typed event args unchanged.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Combines a ByRef Er with a date range. Er is sent first and rewritten from the response,
        ''' as in the call-alert methods.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Dispatcher_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Dispatcher_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Four request elements. results(0) holds the returned string and results(1) the new
            ' Er.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is taken by value, so any value returned for it is available only through the
        ''' Completed event args.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Dispatcher_LoadAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is set on first use and reused by later dispatcher calls.
        ''' </summary>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report__BRAVEBEX_Dispatcher_LoadCompleted with the raw results, which include the
        ''' returned Er.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Dispatcher_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Dispatcher_LoadCompleted(Me, New Report__BRAVEBEX_Dispatcher_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three strings and returns a Boolean. As with Report__Pulsar_Billing_Done, a reply
        ''' with no value converts to False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Email_Note", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Email_Note(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' Order is sNote, sTitle, sWho, and each becomes a child element of the same name in
            ' the request.
            Dim results() As Object = Me.Invoke("Email_Note", New Object() {sNote, sTitle, sWho})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Shortcut overload without user state.
        ''' </summary>
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String)
            Me.Email_NoteAsync(sNote, sTitle, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the e-mail call without blocking, and the userState comes back in
        ''' Email_NoteCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Email_NoteOperationCompleted Is Nothing) Then
                Me.Email_NoteOperationCompleted = AddressOf Me.OnEmail_NoteOperationCompleted
            End If
            Me.InvokeAsync("Email_Note", New Object() {sNote, sTitle, sWho}, Me.Email_NoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the e-mail call. It does nothing when no handler is attached to
        ''' Email_NoteCompleted.
        ''' </summary>
        Private Sub OnEmail_NoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Email_NoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Email_NoteCompleted(Me, New Email_NoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
