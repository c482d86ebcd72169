' Client-side SOAP calls that send report, call-alert, make-list and e-mail requests to a web
' service and return its string or Boolean replies. Operations are exposed as a blocking function
' and a pair of Async overloads. The blocking function calls Invoke with the operation name and an
' argument array, then casts the first reply element. The Async overloads start the same request
' through InvokeAsync. When an async request ends, a private handler wraps the library's
' completion data in an operation-specific args object and raises that operation's Completed
' event. Operations with an Er argument send it and read an updated value back from the second
' reply element.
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
        
        '''<remarks/>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The callback field starts as Nothing and is filled on the first async call. Later
            ' calls on the same proxy reuse that delegate rather than allocating a new one each
            ' time.
            If (Me.Report__Log_Payroll_Changes_LoadOperationCompleted Is Nothing) Then
                ' AddressOf wraps the private handler below as the delegate InvokeAsync calls when
                ' the request finishes. That call is posted through the synchronization context
                ' captured when the request started.
                Me.Report__Log_Payroll_Changes_LoadOperationCompleted = AddressOf Me.OnReport__Log_Payroll_Changes_LoadOperationCompleted
            End If
            ' The array must list values in the same order as the operation's declared parameters
            ' (Tech_ID, sCode, sDate, eDate), because they are mapped to parameters by position.
            ' userState comes back unchanged in the completion event and can be given to
            ' CancelAsync to cancel this particular request.
            Me.InvokeAsync("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate}, Me.Report__Log_Payroll_Changes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per async request, whether the request succeeded, failed or was cancelled. arg
        ''' is the completion object InvokeAsync builds.
        ''' </summary>
        Private Sub OnReport__Log_Payroll_Changes_LoadOperationCompleted(ByVal arg As Object)
            ' Checking the event's backing field skips all work when no handler is attached. In
            ' that case the reply and any error from this request are simply dropped.
            If (Not (Me.Report__Log_Payroll_Changes_LoadCompletedEvent) Is Nothing) Then
                ' The callback signature takes Object, so the cast recovers the
                ' InvokeCompletedEventArgs that InvokeAsync passes in.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over, not just the return value. The
                ' exception, cancellation flag and caller token travel with it, so handlers see
                ' exactly what InvokeAsync recorded.
                RaiseEvent Report__Log_Payroll_Changes_LoadCompleted(Me, New Report__Log_Payroll_Changes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Report__SEM_Calls_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke blocks until the reply arrives. It uses this method's SoapDocumentMethod
            ' attribute to build a wrapped, literal document request. A SOAP fault from the server
            ' surfaces here as a SoapException rather than as a returned string.
            Dim results() As Object = Me.Invoke("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs})
            ' Element 0 of results is the operation's return value. If the reply carries no value,
            ' results(0) is Nothing and the function returns Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Passing Nothing as userState means the completion event carries no caller token to
            ' tell overlapping requests apart.
            Me.Report__SEM_Calls_LoadAsync(sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__SEM_Calls_LoadOperationCompleted
            End If
            ' The four values keep the sCode, sDate, eDate, sLocs order of the blocking
            ' Report__SEM_Calls_Load. This way both paths send the same request, and a change to
            ' one argument list must be mirrored in the other.
            Me.InvokeAsync("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs}, Me.Report__SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SEM_Calls_LoadCompleted(Me, New Report__SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Report__Admin_SEM_Calls_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Same request shape as Report__SEM_Calls_Load without sLocs. The three array entries
            ' line up with the three declared parameters by position.
            Dim results() As Object = Me.Invoke("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Admin_SEM_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Admin_SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Admin_SEM_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__Admin_SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Admin_SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Admin_SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Admin_SEM_Calls_LoadCompleted(Me, New Report__Admin_SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Report__Pulsar_Billing", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Pulsar_Billing(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer) As String
            ' iWhich is boxed into the Object array as an Integer and serialized as an integer
            ' element. Whatever value it holds, the reply is still read as a single string from
            ' element 0.
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer)
            Me.Report__Pulsar_BillingAsync(sCode, sDate, eDate, sLocs, sAccount, iWhich, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer, ByVal userState As Object)
            If (Me.Report__Pulsar_BillingOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_BillingOperationCompleted = AddressOf Me.OnReport__Pulsar_BillingOperationCompleted
            End If
            ' The async overload sends exactly the same six values as Report__Pulsar_Billing, with
            ' userState kept outside the array. Adding or reordering a parameter means editing
            ' both arrays and all three signatures together.
            Me.InvokeAsync("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich}, Me.Report__Pulsar_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Pulsar_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Pulsar_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Pulsar_BillingCompleted(Me, New Report__Pulsar_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Report__Pulsar_Billing_Done", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Pulsar_Billing_Done(ByVal sCode As String, ByVal sBox As String) As Boolean
            ' Both inputs are strings, and the service answers with one Boolean element rather
            ' than a report string.
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing_Done", New Object() {sCode, sBox})
            ' CType unboxes the Boolean reply. If results(0) were Nothing, CType would yield False
            ' in Visual Basic, so an empty reply reads the same as a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Report__Pulsar_Billing_DoneAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Report__Pulsar_Billing_DoneOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_Billing_DoneOperationCompleted = AddressOf Me.OnReport__Pulsar_Billing_DoneOperationCompleted
            End If
            Me.InvokeAsync("Report__Pulsar_Billing_Done", New Object() {sCode, sBox}, Me.Report__Pulsar_Billing_DoneOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Pulsar_Billing_DoneOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Pulsar_Billing_DoneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Pulsar_Billing_DoneCompleted(Me, New Report__Pulsar_Billing_DoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Call_Alerts_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Load(ByRef Er As String, ByVal sCode As String) As String
            ' Er travels both ways. Its current value is sent as the first request element, and
            ' the reply carries an updated value as a second output.
            Dim results() As Object = Me.Invoke("Call_Alerts_Load", New Object() {Er, sCode})
            ' The reply array holds the return value first and then the ByRef parameter, so index
            ' 1 is Er and index 0 is the function result. Er is written back through the ByRef
            ' parameter before returning.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String)
            ' The async overloads take Er ByVal, so the caller's variable is not updated. The
            ' returned Er only reaches the completion event inside the Results array.
            Me.Call_Alerts_LoadAsync(Er, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Call_Alerts_LoadOperationCompleted Is Nothing) Then
                Me.Call_Alerts_LoadOperationCompleted = AddressOf Me.OnCall_Alerts_LoadOperationCompleted
            End If
            ' Er is still sent as the first element, as in the blocking call, so the server
            ' receives the same request from both paths.
            Me.InvokeAsync("Call_Alerts_Load", New Object() {Er, sCode}, Me.Call_Alerts_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array passed on holds the returned Er at index 1 alongside the
                ' string result at index 0.
                RaiseEvent Call_Alerts_LoadCompleted(Me, New Call_Alerts_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Call_Alerts_Add", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Add(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Here sDate and eDate are declared Integer, so they are serialized as integers rather
            ' than as dateTime values like the Date parameters of the report calls. iMake and iMod
            ' are integers too, giving seven request elements with Er first.
            Dim results() As Object = Me.Invoke("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate})
            Er = CType(results(1),String)
            ' Er is assigned before the return, so the caller's variable is updated even when the
            ' returned string is ignored.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            Me.Call_Alerts_AddAsync(Er, sCode, sData, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_AddOperationCompleted Is Nothing) Then
                Me.Call_Alerts_AddOperationCompleted = AddressOf Me.OnCall_Alerts_AddOperationCompleted
            End If
            ' The seven values follow Call_Alerts_Add's parameter order exactly: Er, sCode, sData,
            ' iMake, iMod, sDate, eDate.
            Me.InvokeAsync("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate}, Me.Call_Alerts_AddOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_AddCompleted(Me, New Call_Alerts_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Call_Alerts_Update", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Update(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Same as Call_Alerts_Add plus sVal, inserted right after sData. The array grows to
            ' eight entries and each later value shifts one position, and this order must match
            ' the declared parameters here and in the async call.
            Dim results() As Object = Me.Invoke("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            Me.Call_Alerts_UpdateAsync(Er, sCode, sData, sVal, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_UpdateOperationCompleted Is Nothing) Then
                Me.Call_Alerts_UpdateOperationCompleted = AddressOf Me.OnCall_Alerts_UpdateOperationCompleted
            End If
            ' Eight values plus userState. Er is sent ByVal, so any updated Er only appears in the
            ' completion event's results.
            Me.InvokeAsync("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate}, Me.Call_Alerts_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_UpdateCompleted(Me, New Call_Alerts_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Call_Alerts_Delete", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Delete(ByRef Er As String, ByVal sCode As String, ByVal sVal As Integer) As String
            ' sVal is an Integer here, unlike the String sVal of Call_Alerts_Update. Besides Er,
            ' only sCode and this number are sent.
            Dim results() As Object = Me.Invoke("Call_Alerts_Delete", New Object() {Er, sCode, sVal})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer)
            Me.Call_Alerts_DeleteAsync(Er, sCode, sVal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_DeleteOperationCompleted Is Nothing) Then
                Me.Call_Alerts_DeleteOperationCompleted = AddressOf Me.OnCall_Alerts_DeleteOperationCompleted
            End If
            Me.InvokeAsync("Call_Alerts_Delete", New Object() {Er, sCode, sVal}, Me.Call_Alerts_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_DeleteCompleted(Me, New Call_Alerts_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Load__Makes_Get_Data", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Makes_Get_Data(ByRef Er As String, ByVal sCode As String) As String
            ' Same Er round trip as Call_Alerts_Load, with sCode as the only other input. The
            ' string result is read from index 0 after Er is copied from index 1.
            Dim results() As Object = Me.Invoke("Load__Makes_Get_Data", New Object() {Er, sCode})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String)
            Me.Load__Makes_Get_DataAsync(Er, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Load__Makes_Get_DataOperationCompleted Is Nothing) Then
                Me.Load__Makes_Get_DataOperationCompleted = AddressOf Me.OnLoad__Makes_Get_DataOperationCompleted
            End If
            Me.InvokeAsync("Load__Makes_Get_Data", New Object() {Er, sCode}, Me.Load__Makes_Get_DataOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Makes_Get_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Makes_Get_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Makes_Get_DataCompleted(Me, New Load__Makes_Get_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Report__BRAVEBEX_Total_Calls_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Total_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' No Er output here, so results(0) is the only element read and the report string is
            ' the whole reply.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Total_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Total_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Total_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Total_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' The operation name passed to Invoke must equal this method's name, because Invoke
            ' looks up the method's SOAP metadata by that name. Otherwise the request shape
            ' matches Report__BRAVEBEX_Total_Calls_Load.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted
            End If
            Me.InvokeAsync("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Report__BRAVEBEX_Dispatcher_Load", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Dispatcher_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Among the report calls in this class, this one alone has an Er round trip.
            ' results(1) supplies Er and results(0) the report string, and the date range is sent
            ' after Er and sCode.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Er is passed ByVal and Nothing becomes userState. The caller's Er stays unchanged,
            ' and the completion carries no token to match it.
            Me.Report__BRAVEBEX_Dispatcher_LoadAsync(Er, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Dispatcher_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted
            End If
            ' Four values in the blocking call's order, so both paths send Er, sCode, sDate and
            ' eDate identically.
            Me.InvokeAsync("Report__BRAVEBEX_Dispatcher_Load", New Object() {Er, sCode, sDate, eDate}, Me.Report__BRAVEBEX_Dispatcher_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__BRAVEBEX_Dispatcher_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__BRAVEBEX_Dispatcher_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__BRAVEBEX_Dispatcher_LoadCompleted(Me, New Report__BRAVEBEX_Dispatcher_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pserv/Email_Note", RequestNamespace:="http://webservice.example/pserv/", ResponseNamespace:="http://webservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Email_Note(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' Three strings are sent and the service replies with one Boolean. A SOAP fault throws
            ' a SoapException instead of returning False.
            Dim results() As Object = Me.Invoke("Email_Note", New Object() {sNote, sTitle, sWho})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String)
            Me.Email_NoteAsync(sNote, sTitle, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Email_NoteOperationCompleted Is Nothing) Then
                Me.Email_NoteOperationCompleted = AddressOf Me.OnEmail_NoteOperationCompleted
            End If
            ' If nothing handles Email_NoteCompleted, the handler below discards both the Boolean
            ' reply and any error. A failed send then goes unnoticed by the caller.
            Me.InvokeAsync("Email_Note", New Object() {sNote, sTitle, sWho}, Me.Email_NoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmail_NoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Email_NoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' userState comes back unchanged. A caller that sends several notes at once can
                ' pass a distinct token with each request and match every completion to its
                ' request.
                RaiseEvent Email_NoteCompleted(Me, New Email_NoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
