' Calls a set of report and call-alert operations on a remote SOAP web service. Each operation is
' offered three ways: a blocking function, a pair of asynchronous overloads, and a private
' completion callback. The blocking function packs its arguments, in declared order, into an
' object array for the inherited Invoke and casts element 0 of the reply to the return type;
' operations with a ByRef Er parameter also copy element 1 back into Er. The asynchronous path
' runs from the short overload to the userState overload, which caches a callback delegate in a
' per-operation field and starts InvokeAsync. When the reply arrives, the base class calls the
' private callback, which raises the matching Completed event only if a handler is attached.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Log_Payroll_Changes_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Log_Payroll_Changes_Load(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Invoke looks up the operation by this name among the class's methods that carry
            ' SoapDocumentMethodAttribute, so the string must match the function's own name. The
            ' array order must follow the parameter list, because the wrapped literal style writes
            ' each value as a child element in that position. A SOAP fault from the server comes
            ' back as a thrown SoapException, not as a return value.
            Dim results() As Object = Me.Invoke("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate})
            ' Element 0 of the reply is the operation's return value; with no ByRef parameters,
            ' nothing else is read from the array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Forwards with userState set to Nothing, so the Completed event's UserState is
            ' Nothing and handlers cannot tell overlapping calls apart by it.
            Me.Report__Log_Payroll_Changes_LoadAsync(Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The callback delegate is built on first use and kept in this field, so every later
            ' asynchronous call reuses the same delegate instead of allocating a new one.
            If (Me.Report__Log_Payroll_Changes_LoadOperationCompleted Is Nothing) Then
                Me.Report__Log_Payroll_Changes_LoadOperationCompleted = AddressOf Me.OnReport__Log_Payroll_Changes_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. When the request ends, the base class calls the cached
            ' delegate with an InvokeCompletedEventArgs, posted through the synchronization
            ' context captured by this call, so a call started on a UI thread completes on that
            ' thread.
            Me.InvokeAsync("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate}, Me.Report__Log_Payroll_Changes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished asynchronous Report__Log_Payroll_Changes_Load call, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnReport__Log_Payroll_Changes_LoadOperationCompleted(ByVal arg As Object)
            ' Report__Log_Payroll_Changes_LoadCompletedEvent is the delegate field Visual Basic
            ' keeps behind the Completed event; it stays Nothing until a handler is attached, and
            ' in that case the reply is dropped without building event args.
            If (Not (Me.Report__Log_Payroll_Changes_LoadCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback this argument type, which is why the cast from
                ' Object holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged, so a handler
                ' should check Error and Cancelled before it trusts the result.
                RaiseEvent Report__Log_Payroll_Changes_LoadCompleted(Me, New Report__Log_Payroll_Changes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__SEM_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Same request shape as the payroll report, except that sLocs takes the fourth slot in
            ' place of Tech_ID in the first; the two Date values are sent as XML dateTime
            ' elements.
            Dim results() As Object = Me.Invoke("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs})
            ' The reply's single element is cast to String; a Nothing element stays Nothing after
            ' the cast.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Short form: starts the same request with no userState.
            Me.Report__SEM_Calls_LoadAsync(sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Lazily stores the completion delegate for this operation on the first asynchronous
            ' call.
            If (Me.Report__SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__SEM_Calls_LoadOperationCompleted
            End If
            ' The argument array must match the synchronous call's order, {sCode, sDate, eDate,
            ' sLocs}, because both paths serialize against the same attributed method.
            Me.InvokeAsync("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs}, Me.Report__SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Report__SEM_Calls_LoadAsync, invoked by the base class.
        ''' </summary>
        Private Sub OnReport__SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, the finished call has no observer and nothing is
            ' raised.
            If (Not (Me.Report__SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base args in the operation-specific args type and raises the event
                ' with this proxy as the sender.
                RaiseEvent Report__SEM_Calls_LoadCompleted(Me, New Report__SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Admin_SEM_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Sends three values: sCode plus the two Dates of the range, with no location filter.
            Dim results() As Object = Me.Invoke("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate})
            ' Returns the string result directly; errors arrive as exceptions thrown by Invoke.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Delegates to the overload below with userState Nothing.
            Me.Report__Admin_SEM_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The delegate field starts as Nothing and is filled only here, on first use.
            If (Me.Report__Admin_SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Admin_SEM_Calls_LoadOperationCompleted
            End If
            ' Starts the non-blocking request; the reply is delivered only through the callback
            ' cached above.
            Me.InvokeAsync("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__Admin_SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called when the asynchronous admin report request finishes.
        ''' </summary>
        Private Sub OnReport__Admin_SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' Skips all work while no handler is attached to the Completed event.
            If (Not (Me.Report__Admin_SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised on the context captured when the request began.
                RaiseEvent Report__Admin_SEM_Calls_LoadCompleted(Me, New Report__Admin_SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Pulsar_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Pulsar_Billing(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer) As String
            ' Largest request in this group, with six values in order {sCode, sDate, eDate, sLocs,
            ' sAccount, iWhich}; iWhich is sent as an XML integer.
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich})
            ' Element 0 is the String result; no ByRef values follow it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer)
            ' Forwards all six values unchanged plus a Nothing userState.
            Me.Report__Pulsar_BillingAsync(sCode, sDate, eDate, sLocs, sAccount, iWhich, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_BillingAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAccount As String, ByVal iWhich As Integer, ByVal userState As Object)
            ' Caches the completion delegate on the first asynchronous billing call.
            If (Me.Report__Pulsar_BillingOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_BillingOperationCompleted = AddressOf Me.OnReport__Pulsar_BillingOperationCompleted
            End If
            ' The positional array here must stay in step with the synchronous version's array, or
            ' the service receives values under the wrong element names.
            Me.InvokeAsync("Report__Pulsar_Billing", New Object() {sCode, sDate, eDate, sLocs, sAccount, iWhich}, Me.Report__Pulsar_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Report__Pulsar_BillingAsync.
        ''' </summary>
        Private Sub OnReport__Pulsar_BillingOperationCompleted(ByVal arg As Object)
            ' Report__Pulsar_BillingCompletedEvent is Nothing when no one listens, and the reply
            ' is then discarded.
            If (Not (Me.Report__Pulsar_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the results, so failures reach the handler
                ' instead of being thrown here.
                RaiseEvent Report__Pulsar_BillingCompleted(Me, New Report__Pulsar_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Pulsar_Billing_Done", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Pulsar_Billing_Done(ByVal sCode As String, ByVal sBox As String) As Boolean
            ' Sends sCode and sBox; unlike the other operations in this group, this one returns a
            ' Boolean.
            Dim results() As Object = Me.Invoke("Report__Pulsar_Billing_Done", New Object() {sCode, sBox})
            ' Converting a Nothing element with CType to Boolean gives False, so a missing result
            ' reads the same as a false one.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String)
            ' Short asynchronous form with userState Nothing.
            Me.Report__Pulsar_Billing_DoneAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Pulsar_Billing_DoneAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' First asynchronous call creates the delegate, and later ones reuse it.
            If (Me.Report__Pulsar_Billing_DoneOperationCompleted Is Nothing) Then
                Me.Report__Pulsar_Billing_DoneOperationCompleted = AddressOf Me.OnReport__Pulsar_Billing_DoneOperationCompleted
            End If
            ' Starts the request with the two values in the same order as the blocking call.
            Me.InvokeAsync("Report__Pulsar_Billing_Done", New Object() {sCode, sBox}, Me.Report__Pulsar_Billing_DoneOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous Report__Pulsar_Billing_Done call ends.
        ''' </summary>
        Private Sub OnReport__Pulsar_Billing_DoneOperationCompleted(ByVal arg As Object)
            ' Raises nothing when the Completed event has no handlers.
            If (Not (Me.Report__Pulsar_Billing_DoneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result stays inside invokeArgs.Results until the handler reads it
                ' from the event args.
                RaiseEvent Report__Pulsar_Billing_DoneCompleted(Me, New Report__Pulsar_Billing_DoneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Load(ByRef Er As String, ByVal sCode As String) As String
            ' Er is sent as the first element even though it is also an output, so the service
            ' receives whatever value the caller's variable held.
            Dim results() As Object = Me.Invoke("Call_Alerts_Load", New Object() {Er, sCode})
            ' The reply lists the return value first and ByRef values after it, so element 1 is
            ' the returned Er; a reply of {data, msg} sets Er to msg and returns data.
            Er = CType(results(1),String)
            ' The returned data is read only after Er has been written back, but the two reads are
            ' independent elements of the same array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String)
            ' Er is ByVal on the asynchronous path, so the caller's variable is never updated; the
            ' returned Er travels inside the Results array that reaches the Completed event.
            Me.Call_Alerts_LoadAsync(Er, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' Caches the completion delegate for Call_Alerts_Load on first use.
            If (Me.Call_Alerts_LoadOperationCompleted Is Nothing) Then
                Me.Call_Alerts_LoadOperationCompleted = AddressOf Me.OnCall_Alerts_LoadOperationCompleted
            End If
            ' The array {Er, sCode} mirrors the blocking call, so the service sees the same
            ' element order on both paths.
            Me.InvokeAsync("Call_Alerts_Load", New Object() {Er, sCode}, Me.Call_Alerts_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Call_Alerts_LoadAsync.
        ''' </summary>
        Private Sub OnCall_Alerts_LoadOperationCompleted(ByVal arg As Object)
            ' Call_Alerts_LoadCompletedEvent is the hidden event delegate; it is Nothing until a
            ' handler is added.
            If (Not (Me.Call_Alerts_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries two elements here, the return value and the echoed Er, and both
                ' are handed to the args object.
                RaiseEvent Call_Alerts_LoadCompleted(Me, New Call_Alerts_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Add(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Sends seven values in order {Er, sCode, sData, iMake, iMod, sDate, eDate}. Here
            ' sDate and eDate are Integers, not Dates, so they go out as XML integers at indexes 5
            ' and 6.
            Dim results() As Object = Me.Invoke("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate})
            ' Overwrites the caller's Er with element 1 of the reply, which the service fills for
            ' the ByRef parameter.
            Er = CType(results(1),String)
            ' Element 0 is the String return value of the add operation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            ' Passes the same seven values on with a Nothing userState.
            Me.Call_Alerts_AddAsync(Er, sCode, sData, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            ' The delegate is created once per proxy instance and kept for reuse.
            If (Me.Call_Alerts_AddOperationCompleted Is Nothing) Then
                Me.Call_Alerts_AddOperationCompleted = AddressOf Me.OnCall_Alerts_AddOperationCompleted
            End If
            ' The caller's Er is only sent here; its returned value reaches the handler, not the
            ' caller's variable.
            Me.InvokeAsync("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate}, Me.Call_Alerts_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked by the base class when the asynchronous add request finishes.
        ''' </summary>
        Private Sub OnCall_Alerts_AddOperationCompleted(ByVal arg As Object)
            ' No handler means no event and no args object.
            If (Not (Me.Call_Alerts_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the return value and the returned Er inside Results, along with
                ' any Error.
                RaiseEvent Call_Alerts_AddCompleted(Me, New Call_Alerts_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Update(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Same layout as Call_Alerts_Add with sVal inserted after sData, giving eight
            ' elements: {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate}.
            Dim results() As Object = Me.Invoke("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate})
            ' Element 1 holds the service's Er, which replaces the caller's value even when the
            ' call succeeds.
            Er = CType(results(1),String)
            ' Returns element 0 as String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            ' Forwards all eight values unchanged with userState Nothing.
            Me.Call_Alerts_UpdateAsync(Er, sCode, sData, sVal, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_UpdateAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            ' Caches the update completion delegate the first time the asynchronous path is used.
            If (Me.Call_Alerts_UpdateOperationCompleted Is Nothing) Then
                Me.Call_Alerts_UpdateOperationCompleted = AddressOf Me.OnCall_Alerts_UpdateOperationCompleted
            End If
            ' The eight-element order here must match the blocking call's order exactly.
            Me.InvokeAsync("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate}, Me.Call_Alerts_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Call_Alerts_UpdateAsync.
        ''' </summary>
        Private Sub OnCall_Alerts_UpdateOperationCompleted(ByVal arg As Object)
            ' Does nothing unless a handler is attached to Call_Alerts_UpdateCompleted.
            If (Not (Me.Call_Alerts_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the synchronization context captured when the update began.
                RaiseEvent Call_Alerts_UpdateCompleted(Me, New Call_Alerts_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Call_Alerts_Delete", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Delete(ByRef Er As String, ByVal sCode As String, ByVal sVal As Integer) As String
            ' Here sVal is an Integer, unlike the String sVal of the update, and it is sent third
            ' after Er and sCode.
            Dim results() As Object = Me.Invoke("Call_Alerts_Delete", New Object() {Er, sCode, sVal})
            ' Copies the returned Er from element 1 back into the caller's ByRef variable.
            Er = CType(results(1),String)
            ' Element 0 is the delete operation's String result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer)
            ' Short form that passes userState Nothing.
            Me.Call_Alerts_DeleteAsync(Er, sCode, sVal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_DeleteAsync(ByVal Er As String, ByVal sCode As String, ByVal sVal As Integer, ByVal userState As Object)
            ' The delegate field is filled once, on the first asynchronous delete.
            If (Me.Call_Alerts_DeleteOperationCompleted Is Nothing) Then
                Me.Call_Alerts_DeleteOperationCompleted = AddressOf Me.OnCall_Alerts_DeleteOperationCompleted
            End If
            ' Sends {Er, sCode, sVal}; the caller's Er is not updated on this path.
            Me.InvokeAsync("Call_Alerts_Delete", New Object() {Er, sCode, sVal}, Me.Call_Alerts_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous delete completes, fails or is cancelled.
        ''' </summary>
        Private Sub OnCall_Alerts_DeleteOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when Call_Alerts_DeleteCompletedEvent is Nothing.
            If (Not (Me.Call_Alerts_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the handler both Results elements along with Error and Cancelled.
                RaiseEvent Call_Alerts_DeleteCompleted(Me, New Call_Alerts_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Load__Makes_Get_Data", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Makes_Get_Data(ByRef Er As String, ByVal sCode As String) As String
            ' Same two-element request shape as Call_Alerts_Load: {Er, sCode}.
            Dim results() As Object = Me.Invoke("Load__Makes_Get_Data", New Object() {Er, sCode})
            ' Element 1 carries the service's Er back into the caller's variable.
            Er = CType(results(1),String)
            ' Element 0 is the returned String data.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String)
            ' Forwards with userState Nothing.
            Me.Load__Makes_Get_DataAsync(Er, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' Builds the completion delegate on first asynchronous use and reuses it afterwards.
            If (Me.Load__Makes_Get_DataOperationCompleted Is Nothing) Then
                Me.Load__Makes_Get_DataOperationCompleted = AddressOf Me.OnLoad__Makes_Get_DataOperationCompleted
            End If
            ' Starts the request without blocking; the result arrives only through the Completed
            ' event.
            Me.InvokeAsync("Load__Makes_Get_Data", New Object() {Er, sCode}, Me.Load__Makes_Get_DataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Makes_Get_DataAsync.
        ''' </summary>
        Private Sub OnLoad__Makes_Get_DataOperationCompleted(ByVal arg As Object)
            ' No attached handler means the reply is ignored.
            If (Not (Me.Load__Makes_Get_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the return value and the returned Er, in that order.
                RaiseEvent Load__Makes_Get_DataCompleted(Me, New Load__Makes_Get_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Total_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Total_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Sends {sCode, sDate, eDate}, the same three-value shape as the admin report.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate})
            ' Returns the reply's single String element.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Short asynchronous form with userState Nothing.
            Me.Report__BRAVEBEX_Total_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Total_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' Caches this report's completion delegate on first use.
            If (Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted
            End If
            ' The operation name string must match the attributed function above, or InvokeAsync
            ' cannot find its SOAP description.
            Me.InvokeAsync("Report__BRAVEBEX_Total_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Total_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous Report__BRAVEBEX_Total_Calls_Load request ends.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Total_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' Raises nothing while the Completed event has no handlers.
            If (Not (Me.Report__BRAVEBEX_Total_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the outcome fields into the operation-specific event args and raises the
                ' event.
                RaiseEvent Report__BRAVEBEX_Total_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Total_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Three-value request, {sCode, sDate, eDate}, with no location or account filter.
            Dim results() As Object = Me.Invoke("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate})
            ' Element 0 is cast to String and returned; nothing else is read from the reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Forwards the three values with a Nothing userState.
            Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The completion delegate is stored once per proxy instance and reused by every later
            ' call.
            If (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted = AddressOf Me.OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted
            End If
            ' Like the other asynchronous starts, this returns before the reply arrives; the
            ' cached callback receives the outcome.
            Me.InvokeAsync("Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadAsync.
        ''' </summary>
        Private Sub OnReport__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' The hidden event delegate is Nothing when no handler is attached, and the reply is
            ' then dropped.
            If (Not (Me.Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState on to the handler, with this
                ' proxy as the sender.
                RaiseEvent Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompleted(Me, New Report__BRAVEBEX_Call_Tots_Per_Provider_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
