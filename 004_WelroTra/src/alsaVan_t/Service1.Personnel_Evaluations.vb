' Exposes a set of remote SOAP operations as methods on Service1, which inherits the framework's
' HTTP SOAP client so each call is serialized to XML and posted to the service endpoint. Every
' operation has a blocking form that calls Invoke and casts the first slot of the returned array.
' It also has an event-based form: a short overload forwards to a fuller one with a null user
' state, the fuller one lazily caches a completion callback in a field and starts InvokeAsync, and
' a private handler turns the framework's completion data into a typed event. Async callers get
' results only through those events, so a handler must be attached before the call finishes. Three
' blocking operations take sBox by reference and read its new value from the second slot of the
' response.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per_Acc_Info_Update", RequestNamespace:="http:" &
            "//wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per_Acc_Info_Update(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String) As String
            ' Invoke blocks until the response arrives and finds this method's SOAP metadata by
            ' the name string, so that string must equal the method's own name. The object array
            ' is serialized in order into the wrapped request element, and each parameter's name
            ' becomes its child element name, so renaming or reordering parameters changes the
            ' message the service receives.
            Dim results() As Object = Me.Invoke("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone})
            ' results(0) holds the operation's return value. A SOAP fault or transport failure
            ' surfaces as an exception from Invoke, so this cast runs only after a successful
            ' reply.
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String)
            ' Passes Nothing as the user state, so completion events for calls started through
            ' this overload cannot be told apart by their UserState.
            Me.per_Acc_Info_UpdateAsync(sCode, sBox, sID, sDev, sName, sPhone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String, ByVal userState As Object)
            ' The callback delegate is created on the first async call and kept in a field on this
            ' proxy instance, so every later call reuses the same delegate.
            If (Me.per_Acc_Info_UpdateOperationCompleted Is Nothing) Then
                Me.per_Acc_Info_UpdateOperationCompleted = AddressOf Me.Onper_Acc_Info_UpdateOperationCompleted
            End If
            ' InvokeAsync returns at once. The framework captures the current synchronization
            ' context and later runs the cached callback through it, so in a UI application the
            ' completion handler runs on the thread that started the call. userState is handed
            ' back unchanged in the completion arguments.
            Me.InvokeAsync("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone}, Me.per_Acc_Info_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper_Acc_Info_UpdateOperationCompleted(ByVal arg As Object)
            ' The per_Acc_Info_UpdateCompletedEvent field holds the event's delegate. When no
            ' handler is attached it is Nothing, and the finished call's result, error or
            ' cancellation is discarded without notice.
            If (Not (Me.per_Acc_Info_UpdateCompletedEvent) Is Nothing) Then
                ' The Object argument is the framework's completion data. It is cast back to its
                ' concrete type to reach Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed whole, so the return value stays at index 0 just as in the
                ' blocking call. When Error is set or Cancelled is True, a handler should not rely
                ' on Results.
                RaiseEvent per_Acc_Info_UpdateCompleted(Me, New per_Acc_Info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__Check_Login", RequestNamespace:="http://wser.s"& _ 
            "ignalcomm.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_Login(ByVal sCode As String, ByVal sBox As String) As String
            ' Uses the same request pattern as the account update, but only two string fields go
            ' into the wrapped request.
            Dim results() As Object = Me.Invoke("per__Check_Login", New Object() {sCode, sBox})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String)
            ' Like every short async overload here, this one only supplies Nothing for userState
            ' and defers all work to the fuller overload.
            Me.per__Check_LoginAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_LoginOperationCompleted Is Nothing) Then
                Me.per__Check_LoginOperationCompleted = AddressOf Me.Onper__Check_LoginOperationCompleted
            End If
            ' Each operation keeps its own cached callback and its own completion event, so a
            ' finished login call never raises another operation's event.
            Me.InvokeAsync("per__Check_Login", New Object() {sCode, sBox}, Me.per__Check_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_LoginOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to per__Check_LoginCompleted, the login outcome is dropped
            ' here.
            If (Not (Me.per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Check_LoginCompleted(Me, New per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__Check_UserName", RequestNamespace:="http://"& _ 
            "wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_UserName(ByVal sCode As String, ByVal sBox As String) As Boolean
            ' This call returns a flag rather than text, but the request is built the same way
            ' with sCode first and sBox second.
            Dim results() As Object = Me.Invoke("per__Check_UserName", New Object() {sCode, sBox})
            ' CType unboxes the deserialized xs:boolean, so response text of true or 1 becomes
            ' True, and false or 0 becomes False.
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String)
            Me.per__Check_UserNameAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_UserNameOperationCompleted Is Nothing) Then
                Me.per__Check_UserNameOperationCompleted = AddressOf Me.Onper__Check_UserNameOperationCompleted
            End If
            Me.InvokeAsync("per__Check_UserName", New Object() {sCode, sBox}, Me.per__Check_UserNameOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_UserNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Check_UserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Check_UserNameCompleted(Me, New per__Check_UserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__Skill_Set_Load", RequestNamespace:="http://w"& _ 
            "ser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Skill_Set_Load(ByVal sCode As String) As Boolean
            ' Even a single argument must go in an array, so New Object() {sCode} produces a
            ' request with one child element.
            Dim results() As Object = Me.Invoke("per__Skill_Set_Load", New Object() {sCode})
            Return CType(results(0), Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Skill_Set_LoadAsync(ByVal sCode As String)
            Me.per__Skill_Set_LoadAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Skill_Set_LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.per__Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.per__Skill_Set_LoadOperationCompleted = AddressOf Me.Onper__Skill_Set_LoadOperationCompleted
            End If
            ' Passes the same one-element array shape as the blocking form, so both paths send
            ' identical requests for the same sCode.
            Me.InvokeAsync("per__Skill_Set_Load", New Object() {sCode}, Me.per__Skill_Set_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Skill_Set_LoadCompleted(Me, New per__Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Today", RequestNamespace:="http://wser.sig"& _ 
            "nalcomm.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Today(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String) As String
            ' The Date is serialized as xs:dateTime, and its Kind controls the zone marker. A
            ' Local value carries the machine's offset, a Utc value ends in Z, and an Unspecified
            ' value has no zone at all.
            Dim results() As Object = Me.Invoke("Report__Today", New Object() {sCode, o, sLocs})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String)
            Me.Report__TodayAsync(sCode, o, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Report__TodayOperationCompleted Is Nothing) Then
                Me.Report__TodayOperationCompleted = AddressOf Me.OnReport__TodayOperationCompleted
            End If
            ' The same sCode, o and sLocs order as the blocking call is required here, because the
            ' array order is what the serializer writes.
            Me.InvokeAsync("Report__Today", New Object() {sCode, o, sLocs}, Me.Report__TodayOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__TodayOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__TodayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__TodayCompleted(Me, New Report__TodayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_WU_Update", RequestNamespace:="http://wse"& _ 
            "r.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' sBox comes before sCode for this operation, and the array mirrors that, so callers
            ' used to the sCode-first operations must swap their arguments. iPer is declared as a
            ' String and is sent as text.
            Dim results() As Object = Me.Invoke("per__adv_WU_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_WU_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__adv_WU_UpdateOperationCompleted Is Nothing) Then
                Me.per__adv_WU_UpdateOperationCompleted = AddressOf Me.Onper__adv_WU_UpdateOperationCompleted
            End If
            Me.InvokeAsync("per__adv_WU_Update", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__adv_WU_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_WU_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_WU_UpdateCompleted(Me, New per__adv_WU_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_Evaluations_Add", RequestNamespace:="htt"& _ 
            "p://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Add(ByRef sBox As String, ByVal sCode As String) As String
            ' Because sBox is ByRef, the serializer treats it as both an input element of the
            ' request and an output element of the response.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Add", New Object() {sBox, sCode})
            ' results(1) is the value the service returned for sBox. Assigning it overwrites the
            ' caller's variable, so a caller needing the original value must pass a copy.
            sBox = CType(results(1), String)
            ' The return value still sits at index 0, ahead of any out values.
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String)
            Me.per__adv_Evaluations_AddAsync(sBox, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.per__adv_Evaluations_AddOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_AddOperationCompleted = AddressOf Me.Onper__adv_Evaluations_AddOperationCompleted
            End If
            ' The async form takes sBox ByVal, so the updated value cannot be written back to a
            ' caller's variable. It reaches the caller only inside the completion event's Results
            ' array at index 1.
            Me.InvokeAsync("per__adv_Evaluations_Add", New Object() {sBox, sCode}, Me.per__adv_Evaluations_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__adv_Evaluations_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_Evaluations_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_Evaluations_AddCompleted(Me, New per__adv_Evaluations_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_Evaluations_Load", RequestNamespace:="htt"& _ 
            "p://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Three inputs are sent, but the response carries only two values: the return value
            ' and the updated sBox.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer})
            ' As with the evaluation add call, the caller's sBox variable is replaced by the
            ' service's returned value.
            sBox = CType(results(1), String)
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' sBox is passed by value here, so the caller's variable keeps its old content even
            ' after the call completes.
            Me.per__adv_Evaluations_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__adv_Evaluations_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_LoadOperationCompleted = AddressOf Me.Onper__adv_Evaluations_LoadOperationCompleted
            End If
            ' The callback cached for this operation is independent of the add operation's
            ' callback, even though both send sBox and sCode.
            Me.InvokeAsync("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_Evaluations_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__adv_Evaluations_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_Evaluations_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds two entries here, the return value at index 0 and the new sBox at
                ' index 1, and both travel inside the typed event args.
                RaiseEvent per__adv_Evaluations_LoadCompleted(Me, New per__adv_Evaluations_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Request_Report_per__adv_Evaluations", RequestNamespace:="h"& _ 
            "ttp://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' sBox is the second request parameter here, unlike in the two evaluation calls above.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox})
            ' sBox is still read from index 1, because index 0 is reserved for the return value
            ' and out values follow it in their parameter order, wherever they sit in the request.
            sBox = CType(results(1), String)
            Return CType(results(0), String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards with Nothing as the user state. As with the other async forms, sBox is
            ' passed by value, so its returned value is available only in the completion results.
            Me.Request_Report_per__adv_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
    End Class
    
End Namespace
