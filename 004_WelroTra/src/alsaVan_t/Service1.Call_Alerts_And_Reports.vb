' Client-side SOAP calls for a group of report, payroll-log, call-alert and make-lookup web
' operations, built on SoapHttpClientProtocol's Invoke and InvokeAsync. Most operations come three
' ways: a blocking function, an async overload without state, and an async overload taking
' userState that the stateless one forwards to. The blocking functions pass the operation name and
' a positional argument array to Invoke and cast slots of the returned object array. The userState
' overload caches a completion delegate in a field on first use and queues the request. Its
' private On...OperationCompleted handler then wraps the framework's completion data in an
' operation-specific args object and raises the matching Completed event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean, ByVal userState As Object)
            ' The completion delegate is created only the first time and then kept in the field,
            ' so later async calls reuse it instead of allocating a new one. It has to be assigned
            ' before InvokeAsync runs, because InvokeAsync receives the field's current value, and
            ' a Nothing callback would give no completion notice.
            If (Me.Report__SubArea_VolumeOperationCompleted Is Nothing) Then
                Me.Report__SubArea_VolumeOperationCompleted = AddressOf Me.OnReport__SubArea_VolumeOperationCompleted
            End If
            ' The base class uses the name string to find the SOAP-attributed method that
            ' describes this message. The string must match that method's name exactly, and the
            ' array must list values in that method's parameter order. userState comes back
            ' unchanged in the completion data, so callers can match results to requests when
            ' calls overlap.
            Me.InvokeAsync("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked}, Me.Report__SubArea_VolumeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this once the queued request has finished, whether it succeeded,
        ''' failed or was cancelled. The arg parameter is typed Object only because the callback
        ''' delegate signature requires it.
        ''' </summary>
        Private Sub OnReport__SubArea_VolumeOperationCompleted(ByVal arg As Object)
            ' VB generates the hidden Report__SubArea_VolumeCompletedEvent field behind the event,
            ' and it is Nothing while no handler is attached. Testing it skips building the args,
            ' so a finished call with no subscriber, including a failed one, is dropped without
            ' any notice.
            If (Not (Me.Report__SubArea_VolumeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as received. Failures and
                ' cancellations therefore arrive through the same event as successes, and
                ' subscribers need to check Error and Cancelled before trusting the result.
                RaiseEvent Report__SubArea_VolumeCompleted(Me, New Report__SubArea_VolumeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Report__SubArea_Status", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Status(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean) As String
            ' Invoke blocks the calling thread until the response is decoded. A SOAP fault or
            ' transport failure is thrown from here as an exception rather than returned. On
            ' success the array holds the return value first, followed by any ByRef outputs.
            Dim results() As Object = Me.Invoke("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked})
            ' This operation has no ByRef parameters, so only slot 0 matters. CType converts the
            ' boxed element to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean)
            ' Forwarding Nothing as userState means completions of overlapping calls to this
            ' operation can't be told apart in the event handler.
            Me.Report__SubArea_StatusAsync(sCode, sDate, eDate, sLocs, Checked, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean, ByVal userState As Object)
            ' Same lazy setup as the other async entry points: the field keeps the delegate after
            ' the first call, so this branch runs at most once per proxy instance unless the field
            ' is cleared.
            If (Me.Report__SubArea_StatusOperationCompleted Is Nothing) Then
                Me.Report__SubArea_StatusOperationCompleted = AddressOf Me.OnReport__SubArea_StatusOperationCompleted
            End If
            ' The five values go in the same order as Report__SubArea_Status's parameter list
            ' (sCode, sDate, eDate, sLocs, Checked). Reordering them here without changing that
            ' method would bind each value to the wrong element.
            Me.InvokeAsync("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked}, Me.Report__SubArea_StatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SubArea_StatusOperationCompleted(ByVal arg As Object)
            ' The handler sends Me as the sender, so a subscriber shared by several proxy
            ' instances can tell which one finished.
            If (Not (Me.Report__SubArea_StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RaiseEvent runs the attached handlers one after another, in the order they were
                ' added. A handler that throws stops the rest and lets the exception leave this
                ' callback.
                RaiseEvent Report__SubArea_StatusCompleted(Me, New Report__SubArea_StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Report__Tech_Completed_Calls_Load", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er is sent as the first request value and its new value is read back from
            ' results(1), because the response array puts the return value before ByRef outputs.
            ' For example, if the results are {"report text", "no rows"}, the function returns
            ' "report text" and the caller's Er becomes "no rows".
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' This replaces the caller's variable with whatever came back for Er, and the text it
            ' held before the call is lost.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Er is ByVal in the async overloads. Its value is only sent to the server, and the
            ' returned Er can reach the caller only through the Results handed to the completed
            ' event.
            Me.Report__Tech_Completed_Calls_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_LoadOperationCompleted
            End If
            ' The argument order matches the blocking Report__Tech_Completed_Calls_Load: Er,
            ' Tech_ID, sCode, sDate, eDate.
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Completed_Calls_LoadOperationCompleted(ByVal arg As Object)
            ' The same subscriber guard applies, so a result with no
            ' Report__Tech_Completed_Calls_LoadCompleted handler attached is discarded.
            If (Not (Me.Report__Tech_Completed_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_LoadCompleted(Me, New Report__Tech_Completed_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Report__Tech_Completed_Calls_Load_II", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load_II(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' This has the same shape and argument order as Report__Tech_Completed_Calls_Load;
            ' only the operation name sent to the server differs. Slot 1 carries Er back and slot
            ' 0 the returned string.
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_Load_IIAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_Load_IIOperationCompleted
            End If
            ' The request goes out under the _II operation name. A copy-paste edit that left the
            ' first operation's name here would silently call the wrong server method.
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Completed_Calls_Load_IIOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Completed_Calls_Load_IICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args are built from the framework values in the same positional order
                ' (results, error, cancelled, state) as every other handler in this class.
                RaiseEvent Report__Tech_Completed_Calls_Load_IICompleted(Me, New Report__Tech_Completed_Calls_Load_IICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Report__Tech_Update_Completed_Calls", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Update_Completed_Calls(ByRef Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            ' ID is a Long and P an Integer, so they are serialized as 64-bit and 32-bit integer
            ' values. A value outside Integer's range has to be rejected before it reaches P,
            ' since the call can't carry it.
            Dim results() As Object = Me.Invoke("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue})
            Er = CType(results(1),String)
            ' The element is a boxed Boolean, and CType unboxes it. If the slot held Nothing, VB's
            ' CType would yield False, which looks the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String)
            ' This forwards with Nothing as userState, following the same pattern as the other
            ' stateless overloads.
            Me.Report__Tech_Update_Completed_CallsAsync(Er, sCode, ID, P, sValue, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String, ByVal userState As Object)
            If (Me.Report__Tech_Update_Completed_CallsOperationCompleted Is Nothing) Then
                Me.Report__Tech_Update_Completed_CallsOperationCompleted = AddressOf Me.OnReport__Tech_Update_Completed_CallsOperationCompleted
            End If
            ' ID stays a Long inside the Object array, so boxing keeps its 64-bit type for
            ' serialization.
            Me.InvokeAsync("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue}, Me.Report__Tech_Update_Completed_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Update_Completed_CallsOperationCompleted(ByVal arg As Object)
            ' A call completed with no subscriber attached is ignored, including its returned
            ' Boolean and Er.
            If (Not (Me.Report__Tech_Update_Completed_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Update_Completed_CallsCompleted(Me, New Report__Tech_Update_Completed_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/LOG__Payroll_Changes", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LOG__Payroll_Changes(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String) As String
            ' There is no ByRef parameter, so only the string in slot 0 is read and Tech_ID,
            ' sChanges, Change_Type and Change_To are sent purely as inputs.
            Dim results() As Object = Me.Invoke("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String)
            Me.LOG__Payroll_ChangesAsync(sCode, Tech_ID, sChanges, Change_Type, Change_To, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String, ByVal userState As Object)
            If (Me.LOG__Payroll_ChangesOperationCompleted Is Nothing) Then
                Me.LOG__Payroll_ChangesOperationCompleted = AddressOf Me.OnLOG__Payroll_ChangesOperationCompleted
            End If
            ' Five string values, in the same order as LOG__Payroll_Changes's parameters.
            Me.InvokeAsync("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To}, Me.LOG__Payroll_ChangesOperationCompleted, userState)
        End Sub
        
        Private Sub OnLOG__Payroll_ChangesOperationCompleted(ByVal arg As Object)
            If (Not (Me.LOG__Payroll_ChangesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion handler wraps the outcome in
                ' LOG__Payroll_ChangesCompletedEventArgs, the same way as the report handlers.
                RaiseEvent LOG__Payroll_ChangesCompleted(Me, New LOG__Payroll_ChangesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Report__Log_Payroll_Changes_Load", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Log_Payroll_Changes_Load(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Unlike most report calls here, Tech_ID comes before sCode. The positional array
            ' follows this method's own order, so copying an array from a neighbouring method
            ' would swap the two strings.
            Dim results() As Object = Me.Invoke("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' The async form keeps the Tech_ID-first order of the blocking call.
            Me.Report__Log_Payroll_Changes_LoadAsync(Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Log_Payroll_Changes_LoadOperationCompleted Is Nothing) Then
                Me.Report__Log_Payroll_Changes_LoadOperationCompleted = AddressOf Me.OnReport__Log_Payroll_Changes_LoadOperationCompleted
            End If
            ' The array order must stay Tech_ID, sCode, sDate, eDate to match
            ' Report__Log_Payroll_Changes_Load's parameters.
            Me.InvokeAsync("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate}, Me.Report__Log_Payroll_Changes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Log_Payroll_Changes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Log_Payroll_Changes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Log_Payroll_Changes_LoadCompleted(Me, New Report__Log_Payroll_Changes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Report__SEM_Calls_Load", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' sLocs is sent as a single string value, not a list, so any combining of several
            ' locations happens before this call.
            Dim results() As Object = Me.Invoke("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__SEM_Calls_LoadAsync(sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__SEM_Calls_LoadAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__SEM_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__SEM_Calls_LoadOperationCompleted = AddressOf Me.OnReport__SEM_Calls_LoadOperationCompleted
            End If
            ' Four values in sCode, sDate, eDate, sLocs order.
            Me.InvokeAsync("Report__SEM_Calls_Load", New Object() {sCode, sDate, eDate, sLocs}, Me.Report__SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SEM_Calls_LoadCompleted(Me, New Report__SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Report__Admin_SEM_Calls_Load", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_SEM_Calls_Load(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' This takes only the code and date range, with no location filter, and returns the
            ' string in slot 0.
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
            ' The operation name must match Report__Admin_SEM_Calls_Load exactly for the base
            ' class to find its SOAP metadata.
            Me.InvokeAsync("Report__Admin_SEM_Calls_Load", New Object() {sCode, sDate, eDate}, Me.Report__Admin_SEM_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Admin_SEM_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Admin_SEM_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args get the same forwarded results, error, cancellation flag and
                ' state.
                RaiseEvent Report__Admin_SEM_Calls_LoadCompleted(Me, New Report__Admin_SEM_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Call_Alerts_Load", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Load(ByRef Er As String, ByVal sCode As String) As String
            ' Er is sent first and returned in slot 1, beside the string result in slot 0, as with
            ' the other Er-bearing calls.
            Dim results() As Object = Me.Invoke("Call_Alerts_Load", New Object() {Er, sCode})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String)
            ' Er still goes out as a request value even though nothing is written back to it on
            ' this path.
            Me.Call_Alerts_LoadAsync(Er, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Call_Alerts_LoadOperationCompleted Is Nothing) Then
                Me.Call_Alerts_LoadOperationCompleted = AddressOf Me.OnCall_Alerts_LoadOperationCompleted
            End If
            ' The two values go out in Er, sCode order.
            Me.InvokeAsync("Call_Alerts_Load", New Object() {Er, sCode}, Me.Call_Alerts_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call_Alerts_LoadCompleted(Me, New Call_Alerts_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Call_Alerts_Add", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Add(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' Here sDate and eDate are Integer, not Date, so they are serialized as plain integers
            ' rather than date-time values. iMake and iMod travel as integers alongside sData.
            Dim results() As Object = Me.Invoke("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer)
            ' This forwards all seven values unchanged and adds Nothing as the state.
            Me.Call_Alerts_AddAsync(Er, sCode, sData, iMake, iMod, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call_Alerts_AddAsync(ByVal Er As String, ByVal sCode As String, ByVal sData As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer, ByVal userState As Object)
            If (Me.Call_Alerts_AddOperationCompleted Is Nothing) Then
                Me.Call_Alerts_AddOperationCompleted = AddressOf Me.OnCall_Alerts_AddOperationCompleted
            End If
            ' The seven-element array must follow Call_Alerts_Add's order, with the two Integer
            ' date values last.
            Me.InvokeAsync("Call_Alerts_Add", New Object() {Er, sCode, sData, iMake, iMod, sDate, eDate}, Me.Call_Alerts_AddOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results from a completed add, including the Er slot, reach subscribers only
                ' through Call_Alerts_AddCompletedEventArgs.
                RaiseEvent Call_Alerts_AddCompleted(Me, New Call_Alerts_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Call_Alerts_Update", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Update(ByRef Er As String, ByVal sCode As String, ByVal sData As String, ByVal sVal As String, ByVal iMake As Integer, ByVal iMod As Integer, ByVal sDate As Integer, ByVal eDate As Integer) As String
            ' This differs from Call_Alerts_Add only by the extra sVal string after sData. Every
            ' later position shifts by one, so iMake is the fifth value here and the fourth in
            ' Call_Alerts_Add.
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
            ' There are eight values with sVal in fourth place. Dropping or moving it would pair
            ' each later integer with the wrong parameter.
            Me.InvokeAsync("Call_Alerts_Update", New Object() {Er, sCode, sData, sVal, iMake, iMod, sDate, eDate}, Me.Call_Alerts_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The update outcome is forwarded in the same way as the add, through the update's
                ' own event args type.
                RaiseEvent Call_Alerts_UpdateCompleted(Me, New Call_Alerts_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Call_Alerts_Delete", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call_Alerts_Delete(ByRef Er As String, ByVal sCode As String, ByVal sVal As Integer) As String
            ' sVal is an Integer here, while in Call_Alerts_Update it is a String. The same name
            ' therefore carries different XML types in the two operations.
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
            ' The three values go in Er, sCode, sVal order, matching Call_Alerts_Delete's
            ' parameter list.
            Me.InvokeAsync("Call_Alerts_Delete", New Object() {Er, sCode, sVal}, Me.Call_Alerts_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall_Alerts_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call_Alerts_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As elsewhere, a delete that fails still raises this event, with the failure set
                ' in Error.
                RaiseEvent Call_Alerts_DeleteCompleted(Me, New Call_Alerts_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fieldservice.example/pserv/Load__Makes_Get_Data", RequestNamespace:="http://ws.fieldservice.example/pserv/", ResponseNamespace:="http://ws.fieldservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Makes_Get_Data(ByRef Er As String, ByVal sCode As String) As String
            ' The server's returned Er text lands in slot 1 and the string result in slot 0.
            Dim results() As Object = Me.Invoke("Load__Makes_Get_Data", New Object() {Er, sCode})
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String)
            ' This forwards with Nothing as the state, following the same pattern as the other
            ' operations.
            Me.Load__Makes_Get_DataAsync(Er, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Makes_Get_DataAsync(ByVal Er As String, ByVal sCode As String, ByVal userState As Object)
            ' The delegate field is filled on first use from
            ' OnLoad__Makes_Get_DataOperationCompleted, as with the other operations.
            If (Me.Load__Makes_Get_DataOperationCompleted Is Nothing) Then
                Me.Load__Makes_Get_DataOperationCompleted = AddressOf Me.OnLoad__Makes_Get_DataOperationCompleted
            End If
            ' The operation name and the Er, sCode order must match Load__Makes_Get_Data for the
            ' request to be built.
            Me.InvokeAsync("Load__Makes_Get_Data", New Object() {Er, sCode}, Me.Load__Makes_Get_DataOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
