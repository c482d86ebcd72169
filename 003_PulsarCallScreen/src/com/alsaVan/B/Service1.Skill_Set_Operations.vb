' Calls remote SOAP operations over HTTP for skill sets, billing calls, daily reports, login
' checks, email sending and per-record extra information, each in a blocking form and an
' event-based asynchronous form. The blocking form hands the operation name and an argument array
' to the inherited Invoke, which serializes a wrapped literal request, waits for the reply and
' returns the reply values as an object array whose first slot is the return value. The
' asynchronous form stores a completion callback in a per-operation field on first use and passes
' it to the inherited InvokeAsync; that callback later turns the base class's completion data into
' an operation-specific event. Callers must subscribe to the matching Completed event before the
' call finishes, or the outcome, including any error, is dropped. Each argument array must list
' values in the same order as the method's parameters, because the base class matches them by
' position.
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
        ''' Runs when the skill-set update finishes. VB keeps the event's handlers in a hidden
        ''' backing field, and testing it skips the cast and the args allocation when nobody
        ''' listens.
        ''' </summary>
        Private Sub OnLON_Skillsets_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_Skillsets_UpdateCompletedEvent) Is Nothing) Then
                ' The base class hands over an InvokeCompletedEventArgs as the state object; any
                ' other type here would throw an InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation-specific
                ' args, so subscribers receive the reply values, the exception from a failed call
                ' or the cancellation flag, plus the token given when the call started.
                RaiseEvent LON_Skillsets_UpdateCompleted(Me, New LON_Skillsets_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/LON__PER_Pull_Skill_Set_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Pull_Skill_Set_Load(ByVal sCode As String, ByVal sId As String) As String
            ' Invoke finds this method's SOAP attribute by the name passed here, so the string
            ' must equal the method name. The array supplies the wrapped request's child elements
            ' in parameter order, and a SOAP fault or transport failure is thrown from this line.
            Dim results() As Object = Me.Invoke("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId})
            ' Slot 0 of the reply array holds the return value; a nil reply gives Nothing, which
            ' CType leaves as Nothing for String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String)
            ' With Nothing as user state, the completion args carry Nothing in UserState, so a
            ' caller that starts several loads this way cannot tell their completions apart.
            Me.LON__PER_Pull_Skill_Set_LoadAsync(sCode, sId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            ' The callback delegate is created on the first async use and then reused by every
            ' later call of this operation.
            If (Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON__PER_Pull_Skill_Set_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once; the stored callback later runs with the outcome on the
            ' synchronization context captured when the call started, such as the UI thread of a
            ' forms application.
            Me.InvokeAsync("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId}, Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The event is raised only when at least one handler is attached, so an unobserved failure
        ''' of this load is discarded without trace.
        ''' </summary>
        Private Sub OnLON__PER_Pull_Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Pull_Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still holds the whole reply array, so the args receive the same values
                ' the blocking call would unpack.
                RaiseEvent LON__PER_Pull_Skill_Set_LoadCompleted(Me, New LON__PER_Pull_Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/LON__PER_Skill_Set_Save", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Skill_Set_Save(ByVal sCode As String, ByVal sId As String, ByVal sBox As String) As String
            ' Three strings form the wrapped request, and their order here must match this
            ' method's parameter order.
            Dim results() As Object = Me.Invoke("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox})
            ' The service's string reply is passed back untouched; this client gives its content
            ' no meaning.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String)
            ' Delegates to the full overload with no user state, so UserState in the completion
            ' args is Nothing.
            Me.LON__PER_Skill_Set_SaveAsync(sCode, sId, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String, ByVal userState As Object)
            ' Lazily binds the save completion handler to its callback field, once per proxy
            ' instance.
            If (Me.LON__PER_Skill_Set_SaveOperationCompleted Is Nothing) Then
                Me.LON__PER_Skill_Set_SaveOperationCompleted = AddressOf Me.OnLON__PER_Skill_Set_SaveOperationCompleted
            End If
            ' Starts the save without blocking; the result arrives only through the save Completed
            ' event.
            Me.InvokeAsync("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox}, Me.LON__PER_Skill_Set_SaveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same guard as the other handlers: without a subscriber the save outcome, including any
        ''' error, is dropped.
        ''' </summary>
        Private Sub OnLON__PER_Skill_Set_SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Skill_Set_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A cancelled call still raises the event, with Cancelled set, so handlers should
                ' check it before reading results.
                RaiseEvent LON__PER_Skill_Set_SaveCompleted(Me, New LON__PER_Skill_Set_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/LON__Add_New_Skillset", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__Add_New_Skillset(ByVal sCode As String, ByVal sBox As String) As String
            ' Only two values are sent, a code and the box text, with no identifier as in the save
            ' call.
            Dim results() As Object = Me.Invoke("LON__Add_New_Skillset", New Object() {sCode, sBox})
            ' The single string reply is returned as the call's only result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String)
            ' Shorthand overload that passes Nothing as user state.
            Me.LON__Add_New_SkillsetAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.LON__Add_New_SkillsetOperationCompleted Is Nothing) Then
                Me.LON__Add_New_SkillsetOperationCompleted = AddressOf Me.OnLON__Add_New_SkillsetOperationCompleted
            End If
            ' The argument array here must stay in the same code-then-box order as the blocking
            ' call above.
            Me.InvokeAsync("LON__Add_New_Skillset", New Object() {sCode, sBox}, Me.LON__Add_New_SkillsetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the base class's completion data into the add-skillset event, only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OnLON__Add_New_SkillsetOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__Add_New_SkillsetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON__Add_New_SkillsetCompleted(Me, New LON__Add_New_SkillsetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Billing__Pull_Calls", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__Pull_Calls(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String) As String
            ' Both date bounds travel as plain strings, so their format is whatever the caller
            ' supplies; the client does no parsing or range checking.
            Dim results() As Object = Me.Invoke("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate})
            ' The call listing comes back as a single string in slot 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String)
            ' Forwards the four strings unchanged and adds Nothing as user state.
            Me.Billing__Pull_CallsAsync(sCode, sBox, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String, ByVal userState As Object)
            If (Me.Billing__Pull_CallsOperationCompleted Is Nothing) Then
                Me.Billing__Pull_CallsOperationCompleted = AddressOf Me.OnBilling__Pull_CallsOperationCompleted
            End If
            ' Array order is code, box, start date, end date, matching the parameters of the
            ' blocking method.
            Me.InvokeAsync("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate}, Me.Billing__Pull_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the billing Completed event only when someone listens; otherwise the reply is
        ''' discarded.
        ''' </summary>
        Private Sub OnBilling__Pull_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billing__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billing__Pull_CallsCompleted(Me, New Billing__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__Today", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Today(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String) As String
            ' Unlike the other calls, o is a Date value, so the XML layer serializes it as a
            ' date-time element rather than as caller-formatted text.
            Dim results() As Object = Me.Invoke("Report__Today", New Object() {sCode, o, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String)
            ' The Date is passed through as is; no conversion happens before the async call.
            Me.Report__TodayAsync(sCode, o, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String, ByVal userState As Object)
            ' First async report call binds the handler; later calls reuse the same delegate.
            If (Me.Report__TodayOperationCompleted Is Nothing) Then
                Me.Report__TodayOperationCompleted = AddressOf Me.OnReport__TodayOperationCompleted
            End If
            Me.InvokeAsync("Report__Today", New Object() {sCode, o, sLocs}, Me.Report__TodayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the report's completion data into the report event args when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnReport__TodayOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__TodayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__TodayCompleted(Me, New Report__TodayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Check_Login_AlsaVan", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check_Login_AlsaVan(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String) As String
            ' User name, password and code are placed in the request body as string elements in
            ' that order; swapping entries in this array would swap them on the server.
            Dim results() As Object = Me.Invoke("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode})
            ' The login outcome is returned as a string whose meaning is left to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String)
            ' Passes Nothing as user state, so the completion cannot be matched to a particular
            ' login attempt by token.
            Me.Check_Login_AlsaVanAsync(sUser, sPass, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String, ByVal userState As Object)
            If (Me.Check_Login_AlsaVanOperationCompleted Is Nothing) Then
                Me.Check_Login_AlsaVanOperationCompleted = AddressOf Me.OnCheck_Login_AlsaVanOperationCompleted
            End If
            ' The async login sends the same three values in the same order as the blocking form.
            Me.InvokeAsync("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode}, Me.Check_Login_AlsaVanOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the login Completed event only if subscribed, so an unobserved login failure is
        ''' lost.
        ''' </summary>
        Private Sub OnCheck_Login_AlsaVanOperationCompleted(ByVal arg As Object)
            If (Not (Me.Check_Login_AlsaVanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Check_Login_AlsaVanCompleted(Me, New Check_Login_AlsaVanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/TNL__Send_Email", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TNL__Send_Email(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String) As Boolean
            ' Five strings are sent in the order code, target, subject, body, sender; they map by
            ' position, so reordering would swap fields on the server.
            Dim results() As Object = Me.Invoke("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom})
            ' Under VB conversion rules a Nothing in slot 0 becomes False, so a missing value
            ' reads the same as a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String)
            ' Convenience overload that supplies Nothing as user state.
            Me.TNL__Send_EmailAsync(sCode, sTarget, sSubject, sBody, sFrom, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal userState As Object)
            If (Me.TNL__Send_EmailOperationCompleted Is Nothing) Then
                Me.TNL__Send_EmailOperationCompleted = AddressOf Me.OnTNL__Send_EmailOperationCompleted
            End If
            ' Starts the send without blocking; the Boolean outcome reaches the caller only
            ' through the email Completed event.
            Me.InvokeAsync("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom}, Me.TNL__Send_EmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips building the email args when no handler is attached, which also drops any send
        ''' error.
        ''' </summary>
        Private Sub OnTNL__Send_EmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.TNL__Send_EmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed call arrives here with Error set instead of a usable result, so
                ' handlers should check Error first.
                RaiseEvent TNL__Send_EmailCompleted(Me, New TNL__Send_EmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/lsd__extra_info_Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Argument order here is box, code, then iPer, unlike most calls in this class, and
            ' the array follows this method's parameter order.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Update", New Object() {sBox, sCode, iPer})
            ' Only the return value is read; sBox is ByVal here, so no updated box comes back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards to the full overload with Nothing as user state.
            Me.lsd__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.lsd__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_UpdateOperationCompleted = AddressOf Me.Onlsd__extra_info_UpdateOperationCompleted
            End If
            ' Keeps the box-first order of the blocking update.
            Me.InvokeAsync("lsd__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the extra-info update event only when a handler is attached.
        ''' </summary>
        Private Sub Onlsd__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__extra_info_UpdateCompleted(Me, New lsd__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__extra_info_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' sBox is sent as input and also comes back as an output element, because this method
            ' declares it ByRef.
            Dim results() As Object = Me.Invoke("per__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' ByRef values follow the return value in the reply array, so slot 1 is the returned
            ' box, and it overwrites the caller's variable before the return value is read.
            sBox = CType(results(1),String)
            ' Slot 0 is the return value, kept apart from the box text written back above.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' The async overloads take sBox ByVal, so the returned box cannot reach the caller's
            ' variable; it travels only inside the completion args' result array.
            Me.per__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.per__extra_info_LoadOperationCompleted = AddressOf Me.Onper__extra_info_LoadOperationCompleted
            End If
            ' The initial box value is still sent, as the blocking form does, even though the
            ' reply cannot write it back.
            Me.InvokeAsync("per__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.per__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the per-record load event, whose args receive both reply slots through Results.
        ''' </summary>
        Private Sub Onper__extra_info_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Both the return value and the returned box stay together in Results.
                RaiseEvent per__extra_info_LoadCompleted(Me, New per__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/lsd__extra_info_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Same round trip as the per-record load: sBox goes out and a new value comes back in
            ' the reply.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' Slot 1 is the returned box, copied into the caller's ByRef variable.
            sBox = CType(results(1),String)
            ' The return value is read from slot 0 after the box write-back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Supplies Nothing as user state; the returned box is available only through the
            ' completion args.
            Me.lsd__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.lsd__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_LoadOperationCompleted = AddressOf Me.Onlsd__extra_info_LoadOperationCompleted
            End If
            ' Because sBox is ByVal on this overload, the caller's variable keeps its original
            ' value after completion.
            Me.InvokeAsync("lsd__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the load event when subscribed; otherwise both reply values are discarded.
        ''' </summary>
        Private Sub Onlsd__extra_info_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__extra_info_LoadCompleted(Me, New lsd__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_WU_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' The box value is sent and replaced by the service's returned box, as in the two
            ' extra-info loads.
            Dim results() As Object = Me.Invoke("per__adv_WU_Load", New Object() {sBox, sCode, iPer})
            ' Writes the returned box from slot 1 back into the caller's variable.
            sBox = CType(results(1),String)
            ' The string return value comes from slot 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with Nothing as user state; the returned box reaches the caller only
            ' through the event args.
            Me.per__adv_WU_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__adv_WU_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_WU_LoadOperationCompleted = AddressOf Me.Onper__adv_WU_LoadOperationCompleted
            End If
            ' Starts the load without blocking; the caller's sBox variable is not updated by this
            ' path.
            Me.InvokeAsync("per__adv_WU_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the load event only when a handler is attached.
        ''' </summary>
        Private Sub Onper__adv_WU_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_WU_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_WU_LoadCompleted(Me, New per__adv_WU_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_WU_Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Update counterpart of the load above: sBox is sent ByVal, so only the string reply
            ' comes back.
            Dim results() As Object = Me.Invoke("per__adv_WU_Update", New Object() {sBox, sCode, iPer})
            ' Returns slot 0 of the reply as a string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Shorthand overload that passes Nothing as user state.
            Me.per__adv_WU_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Binds the update's callback field on first async use.
            If (Me.per__adv_WU_UpdateOperationCompleted Is Nothing) Then
                Me.per__adv_WU_UpdateOperationCompleted = AddressOf Me.Onper__adv_WU_UpdateOperationCompleted
            End If
            ' The callback field set just above is what InvokeAsync calls when the update
            ' completes.
            Me.InvokeAsync("per__adv_WU_Update", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_UpdateOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
