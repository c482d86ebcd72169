' Remote SOAP operations are exposed here as blocking functions, paired Async subs and private
' completion handlers that raise Completed events. A blocking call packs its arguments into an
' Object array in parameter order and passes it to the inherited Invoke. It then converts
' results(0) to the declared return type. The Load functions that take sBox ByRef also copy
' results(1) back into the caller's variable. An Async call caches its callback delegate in a
' per-operation field the first time it runs and starts InvokeAsync; that callback later raises
' the matching Completed event, carrying the results, error, cancellation flag and the caller's
' userState.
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
        ''' Completion callback for the LON_Skillsets_Update asynchronous call. The base class
        ''' passes it the InvokeCompletedEventArgs as a plain Object and runs it on the
        ''' synchronization context that was current when InvokeAsync started, which is the UI
        ''' thread for a form.
        ''' </summary>
        Private Sub OnLON_Skillsets_UpdateOperationCompleted(ByVal arg As Object)
            ' VB's hidden backing field for the LON_Skillsets_UpdateCompleted event is Nothing
            ' while nobody has subscribed. In that case the outcome, including any error, is
            ' discarded, and no event-args object is built.
            If (Not (Me.LON_Skillsets_UpdateCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException for any other type, but the base class's
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the raw response array (return value first, then any out values).
                ' Error holds the exception when the call failed or returned a fault, and
                ' Cancelled is set after CancelAsync. All of these reach the subscriber unchanged,
                ' together with the userState given to the Async call.
                RaiseEvent LON_Skillsets_UpdateCompleted(Me, New LON_Skillsets_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON__PER_Pull_Skill_Set_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Pull_Skill_Set_Load(ByVal sCode As String, ByVal sId As String) As String
            ' Invoke matches the array to the parameters by position, not by name, so {sCode, sId}
            ' must keep this order. It blocks the calling thread until the response arrives, and
            ' on failure it throws (a SoapException for a SOAP fault) instead of returning.
            Dim results() As Object = Me.Invoke("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId})
            ' results(0) is the operation's return value. If the response element deserializes to
            ' Nothing, CType passes Nothing through instead of throwing, so callers should be
            ' ready for a Nothing string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String)
            ' Passing Nothing as userState leaves UserState empty in the Completed event, so
            ' overlapping calls made through this overload cannot be told apart by their state.
            Me.LON__PER_Pull_Skill_Set_LoadAsync(sCode, sId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            ' The delegate is created on the first Async call and reused by every later call on
            ' this instance, so repeated calls do not allocate a new callback each time.
            If (Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON__PER_Pull_Skill_Set_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. Failures do not throw here; they arrive later as Error
            ' in the LON__PER_Pull_Skill_Set_LoadCompleted event.
            Me.InvokeAsync("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId}, Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises LON__PER_Pull_Skill_Set_LoadCompleted only when a handler is attached. A
        ''' subscriber must check Error and Cancelled before trusting Results, because a failed call
        ''' still arrives through this path.
        ''' </summary>
        Private Sub OnLON__PER_Pull_Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Pull_Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON__PER_Pull_Skill_Set_LoadCompleted(Me, New LON__PER_Pull_Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON__PER_Skill_Set_Save", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Skill_Set_Save(ByVal sCode As String, ByVal sId As String, ByVal sBox As String) As String
            ' The three Strings go in the order sCode, sId, sBox. Because they share a type,
            ' swapping sId and sBox here would still compile and run, but each value would be sent
            ' under the other's element name.
            Dim results() As Object = Me.Invoke("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String)
            ' Forwards with a Nothing userState, so the Completed event cannot carry a caller tag
            ' for this call.
            Me.LON__PER_Skill_Set_SaveAsync(sCode, sId, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String, ByVal userState As Object)
            ' Lazily binds the save callback once per instance, the same way the load operation
            ' does.
            If (Me.LON__PER_Skill_Set_SaveOperationCompleted Is Nothing) Then
                Me.LON__PER_Skill_Set_SaveOperationCompleted = AddressOf Me.OnLON__PER_Skill_Set_SaveOperationCompleted
            End If
            ' Arguments are packed in the same order as the blocking LON__PER_Skill_Set_Save, so
            ' both paths send identical request bodies.
            Me.InvokeAsync("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox}, Me.LON__PER_Skill_Set_SaveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Routes the save outcome to LON__PER_Skill_Set_SaveCompleted subscribers; with none
        ''' attached, the call's result is silently dropped.
        ''' </summary>
        Private Sub OnLON__PER_Skill_Set_SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Skill_Set_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON__PER_Skill_Set_SaveCompleted(Me, New LON__PER_Skill_Set_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON__Add_New_Skillset", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__Add_New_Skillset(ByVal sCode As String, ByVal sBox As String) As String
            ' Unlike LON__PER_Skill_Set_Save, this sends only sCode and sBox, with no sId. The
            ' String it returns is whatever the service puts in results(0).
            Dim results() As Object = Me.Invoke("LON__Add_New_Skillset", New Object() {sCode, sBox})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String)
            ' Short form that tags the request with no userState.
            Me.LON__Add_New_SkillsetAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' Binds the add-skillset callback on first use only.
            If (Me.LON__Add_New_SkillsetOperationCompleted Is Nothing) Then
                Me.LON__Add_New_SkillsetOperationCompleted = AddressOf Me.OnLON__Add_New_SkillsetOperationCompleted
            End If
            ' The request body matches the blocking LON__Add_New_Skillset; the outcome comes back
            ' only through LON__Add_New_SkillsetCompleted.
            Me.InvokeAsync("LON__Add_New_Skillset", New Object() {sCode, sBox}, Me.LON__Add_New_SkillsetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a LON__Add_New_SkillsetCompleted handler, an error from this asynchronous call
        ''' goes unnoticed.
        ''' </summary>
        Private Sub OnLON__Add_New_SkillsetOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__Add_New_SkillsetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON__Add_New_SkillsetCompleted(Me, New LON__Add_New_SkillsetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Billing__Pull_Calls", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__Pull_Calls(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String) As String
            ' sDate and eDate are plain Strings, so the proxy sends them verbatim and applies no
            ' date formatting or range check. Any format the service expects, and the order of
            ' start and end, is up to the caller.
            Dim results() As Object = Me.Invoke("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String)
            ' Passes Nothing as userState.
            Me.Billing__Pull_CallsAsync(sCode, sBox, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String, ByVal userState As Object)
            ' Creates the Billing__Pull_Calls callback the first time this overload runs on the
            ' instance.
            If (Me.Billing__Pull_CallsOperationCompleted Is Nothing) Then
                Me.Billing__Pull_CallsOperationCompleted = AddressOf Me.OnBilling__Pull_CallsOperationCompleted
            End If
            ' The four-element array mirrors the blocking call, with sDate before eDate.
            Me.InvokeAsync("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate}, Me.Billing__Pull_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Billing__Pull_CallsCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnBilling__Pull_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billing__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billing__Pull_CallsCompleted(Me, New Billing__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Today", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Today(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String) As String
            ' This is the only operation here that sends a Date rather than text. The serializer
            ' writes it as an xs:dateTime value, so its time of day is sent as well.
            Dim results() As Object = Me.Invoke("Report__Today", New Object() {sCode, o, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String)
            ' Passes Nothing as userState.
            Me.Report__TodayAsync(sCode, o, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Binds the Report__Today callback on first use only.
            If (Me.Report__TodayOperationCompleted Is Nothing) Then
                Me.Report__TodayOperationCompleted = AddressOf Me.OnReport__TodayOperationCompleted
            End If
            ' The Date goes into the object array boxed and is serialized the same way as in the
            ' blocking Report__Today.
            Me.InvokeAsync("Report__Today", New Object() {sCode, o, sLocs}, Me.Report__TodayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report__TodayCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnReport__TodayOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__TodayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__TodayCompleted(Me, New Report__TodayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Check_Login_AlsaVan", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check_Login_AlsaVan(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String) As String
            ' This operation leads with sUser and sPass and puts sCode last, while the skill-set
            ' and billing operations put sCode first. The positions must match the service's
            ' parameter order, since Invoke matches by position.
            Dim results() As Object = Me.Invoke("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode})
            ' The login outcome comes back as the String in results(0); what that text means is
            ' decided by the service.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String)
            ' Passes Nothing as userState.
            Me.Check_Login_AlsaVanAsync(sUser, sPass, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String, ByVal userState As Object)
            ' Binds the login callback on first use only.
            If (Me.Check_Login_AlsaVanOperationCompleted Is Nothing) Then
                Me.Check_Login_AlsaVanOperationCompleted = AddressOf Me.OnCheck_Login_AlsaVanOperationCompleted
            End If
            ' Sends the same three values, in the same order, as the blocking Check_Login_AlsaVan.
            Me.InvokeAsync("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode}, Me.Check_Login_AlsaVanOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Check_Login_AlsaVanCompleted only when a handler is attached. A failed login
        ''' request shows up as Error there, not as an exception.
        ''' </summary>
        Private Sub OnCheck_Login_AlsaVanOperationCompleted(ByVal arg As Object)
            If (Not (Me.Check_Login_AlsaVanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Check_Login_AlsaVanCompleted(Me, New Check_Login_AlsaVanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/TNL__Send_Email", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TNL__Send_Email(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String) As Boolean
            ' Five Strings are sent in the order sCode, sTarget, sSubject, sBody, sFrom, and any
            ' reordering of them would still compile.
            Dim results() As Object = Me.Invoke("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom})
            ' This is the only operation here that returns a Boolean; CType unboxes results(0)
            ' from Object.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String)
            ' Passes Nothing as userState.
            Me.TNL__Send_EmailAsync(sCode, sTarget, sSubject, sBody, sFrom, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal userState As Object)
            ' Binds the email callback on first use only.
            If (Me.TNL__Send_EmailOperationCompleted Is Nothing) Then
                Me.TNL__Send_EmailOperationCompleted = AddressOf Me.OnTNL__Send_EmailOperationCompleted
            End If
            ' The argument order is identical to the blocking TNL__Send_Email.
            Me.InvokeAsync("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom}, Me.TNL__Send_EmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises TNL__Send_EmailCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnTNL__Send_EmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.TNL__Send_EmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TNL__Send_EmailCompleted(Me, New TNL__Send_EmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__extra_info_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' This operation leads with sBox instead of sCode. iPer is declared String, so a
            ' number such as 12 must be passed as the text "12".
            Dim results() As Object = Me.Invoke("lsd__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Passes Nothing as userState.
            Me.lsd__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Binds the lsd__extra_info_Update callback on first use only.
            If (Me.lsd__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_UpdateOperationCompleted = AddressOf Me.Onlsd__extra_info_UpdateOperationCompleted
            End If
            ' The argument order matches the blocking lsd__extra_info_Update.
            Me.InvokeAsync("lsd__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__extra_info_UpdateCompleted only when a handler is attached.
        ''' </summary>
        Private Sub Onlsd__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__extra_info_UpdateCompleted(Me, New lsd__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__extra_info_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' sBox is both sent and returned. The response array holds the function result at
            ' index 0 and the new sBox at index 1, for example {result, newBox}.
            Dim results() As Object = Me.Invoke("per__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' The caller's variable is overwritten only after Invoke succeeds; if Invoke throws,
            ' sBox keeps the value it had before the call.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Passes Nothing as userState.
            Me.per__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' This Async variant takes sBox ByVal, so the returned sBox is never written back to
            ' the caller. It appears only in the Completed event's Results array, at index 1.
            If (Me.per__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.per__extra_info_LoadOperationCompleted = AddressOf Me.Onper__extra_info_LoadOperationCompleted
            End If
            ' sBox is sent in the request exactly as in the blocking form.
            Me.InvokeAsync("per__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.per__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises per__extra_info_LoadCompleted only when a handler is attached; that event's
        ''' Results carries both the return value and the updated sBox.
        ''' </summary>
        Private Sub Onper__extra_info_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__extra_info_LoadCompleted(Me, New per__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__extra_info_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Follows the same in-and-out contract for sBox as per__extra_info_Load, against the
            ' lsd__extra_info_Load operation.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' Copies the returned sBox (results index 1) back into the caller's variable; this
            ' line runs only if Invoke did not throw.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Passes Nothing as userState.
            Me.lsd__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Binds the lsd__extra_info_Load callback on first use only. Because sBox is ByVal in
            ' this overload, the new sBox is available only through the event's Results.
            If (Me.lsd__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_LoadOperationCompleted = AddressOf Me.Onlsd__extra_info_LoadOperationCompleted
            End If
            ' The argument order is identical to the blocking lsd__extra_info_Load.
            Me.InvokeAsync("lsd__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__extra_info_LoadCompleted only when a handler is attached.
        ''' </summary>
        Private Sub Onlsd__extra_info_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__extra_info_LoadCompleted(Me, New lsd__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_WU_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' sBox is sent and then replaced from results(1), the same way as in the other ByRef
            ' Load functions.
            Dim results() As Object = Me.Invoke("per__adv_WU_Load", New Object() {sBox, sCode, iPer})
            ' The caller's variable changes only when the call succeeds.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Passes Nothing as userState.
            Me.per__adv_WU_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Binds the per__adv_WU_Load callback on first use only; in this ByVal form, the
            ' updated sBox comes back only through the event's Results.
            If (Me.per__adv_WU_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_WU_LoadOperationCompleted = AddressOf Me.Onper__adv_WU_LoadOperationCompleted
            End If
            ' Sends the same three values, in the same order, as the blocking per__adv_WU_Load.
            Me.InvokeAsync("per__adv_WU_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises per__adv_WU_LoadCompleted only when a handler is attached.
        ''' </summary>
        Private Sub Onper__adv_WU_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_WU_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_WU_LoadCompleted(Me, New per__adv_WU_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_WU_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Unlike per__adv_WU_Load, sBox here is ByVal and only sent, so the caller's variable
            ' never changes. Only the String in results(0) comes back.
            Dim results() As Object = Me.Invoke("per__adv_WU_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Passes Nothing as userState.
            Me.per__adv_WU_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Binds the per__adv_WU_Update callback on first use only.
            If (Me.per__adv_WU_UpdateOperationCompleted Is Nothing) Then
                Me.per__adv_WU_UpdateOperationCompleted = AddressOf Me.Onper__adv_WU_UpdateOperationCompleted
            End If
            ' Sends the same three values, in the same order, as the blocking per__adv_WU_Update.
            ' The outcome returns only through the callback bound just above.
            Me.InvokeAsync("per__adv_WU_Update", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_UpdateOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
