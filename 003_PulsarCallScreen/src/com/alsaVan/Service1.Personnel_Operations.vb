' Wraps remote SOAP operations as methods of a client proxy that derives from
' SoapHttpClientProtocol. Each operation has a blocking function that sends its arguments through
' the base class's Invoke and casts the reply array. It also has a pair of Async subs that start
' the same request without waiting. The shorter Async overload only forwards to the longer one
' with Nothing as the caller's state. The longer one lazily builds a per-operation completion
' delegate and hands it to InvokeAsync. When the reply arrives, the base class calls that
' delegate, which wraps the outcome in an operation-specific args object and raises that
' operation's Completed event if a handler is attached.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/Report__Call_Type_Breakdown_Load", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' match the function's own name exactly. The array order must match the parameter
            ' order, because the wrapped request writes the arguments as child elements in that
            ' sequence. Er goes out with the request as well as coming back.
            Dim results() As Object = Me.Invoke("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' The reply array holds the return value first and then each ByRef parameter in order,
            ' so index 1 is the server's value for Er. Assigning it here is the only way the
            ' caller's own Er variable sees that value.
            Er = CType(results(1),String)
            ' Index 0 is the function's return value; if it is Nothing, CType to String yields
            ' Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Passing Nothing as userState gives the call no per-call token. Completions of calls
            ' started this way cannot be told apart by UserState, and CancelAsync has no value to
            ' single them out by.
            Me.Report__Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The completion delegate is built once per proxy instance, on the first async call of
            ' this operation, and every later call reuses it. Without it, InvokeAsync would have
            ' no route back into this class when the reply arrives.
            If (Me.Report__Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' Er is passed by value here, so the server's updated Er never reaches the caller's
            ' variable. It only shows up in the results array handed to the completion callback,
            ' right after the return value. InvokeAsync returns without waiting for the reply.
            Me.InvokeAsync("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per async call when InvokeAsync finishes, whether it ended with a reply, an
        ''' exception or a cancellation; all three outcomes travel in the single argument.
        ''' </summary>
        Private Sub OnReport__Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' Visual Basic keeps a hidden field for each event, and that field is Nothing when no
            ' handler is attached. Testing it skips building the args object when nobody would
            ' receive it.
            If (Not (Me.Report__Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, so the cast holds;
                ' any other argument type would make it throw.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on in that order. A handler
                ' should check Error and Cancelled before trusting anything taken from the
                ' results.
                RaiseEvent Report__Call_Type_Breakdown_LoadCompleted(Me, New Report__Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/Report__Admin_Call_Type_Breakdown_Load", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Takes the same five arguments in the same order as the non-admin breakdown call.
            ' Only the operation name and SOAP action differ, so any difference between the two
            ' results comes from the server.
            Dim results() As Object = Me.Invoke("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' As in the other breakdown call, results(1) is the Er echoed back by the server. Only
            ' this blocking form copies it into the caller's variable.
            Er = CType(results(1),String)
            ' results(0) carries the operation's string reply, or Nothing if none came back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Calls started through this overload reach the completion event with UserState set to
            ' Nothing.
            Me.Report__Admin_Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' This operation has its own delegate field because each callback raises a different
            ' event with a different args type. A shared delegate would route this reply to the
            ' wrong event.
            If (Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' sDate and eDate are Date values that the XML serializer writes as dateTime elements.
            ' Nothing on this side checks their order, so an eDate earlier than sDate is sent as
            ' given.
            Me.InvokeAsync("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the admin breakdown call. It follows the same flow as the other
        ''' callbacks but raises its own event.
        ''' </summary>
        Private Sub OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' The handler field is read when the reply is processed, not when the call started. A
            ' handler attached in between still receives the event.
            If (Not (Me.Report__Admin_Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completions are delivered on the context the base class captured when the async
                ' call began, so handlers that touch UI controls run on the thread that started
                ' the call.
                RaiseEvent Report__Admin_Call_Type_Breakdown_LoadCompleted(Me, New Report__Admin_Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_per__New_Personnel", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__New_Personnel(ByVal sCode As String, ByVal sBox As String) As String
            ' Two string arguments and no ByRef parameters, so the reply array holds only the
            ' return value.
            Dim results() As Object = Me.Invoke("LON_per__New_Personnel", New Object() {sCode, sBox})
            ' Only index 0 exists to read, because this operation has no output parameters to copy
            ' back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards with Nothing as the state token, like every short overload here.
            Me.LON_per__New_PersonnelAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The lazy assignment costs one delegate allocation on the first async call and none
            ' after that.
            If (Me.LON_per__New_PersonnelOperationCompleted Is Nothing) Then
                Me.LON_per__New_PersonnelOperationCompleted = AddressOf Me.OnLON_per__New_PersonnelOperationCompleted
            End If
            ' The arguments are sent in the order sCode, sBox, which must match the blocking
            ' function's parameter order because both map to the same SOAP metadata.
            Me.InvokeAsync("LON_per__New_Personnel", New Object() {sCode, sBox}, Me.LON_per__New_PersonnelOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__New_PersonnelOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the reply is dropped silently here, including any error
            ' it carried.
            If (Not (Me.LON_per__New_PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object receives the raw Results array, so the string reply sits
                ' at index 0 of that array.
                RaiseEvent LON_per__New_PersonnelCompleted(Me, New LON_per__New_PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_per_Load_Acc_Info", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per_Load_Acc_Info(ByVal sCode As String, ByVal sBox As String) As String
            ' Same argument shape as the new-personnel call, sCode then sBox. The operation name
            ' alone selects what the server does.
            Dim results() As Object = Me.Invoke("LON_per_Load_Acc_Info", New Object() {sCode, sBox})
            ' The string reply is returned unchanged; any parsing of its contents is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String)
            ' Short overload; see the three-argument form for the delegate set-up.
            Me.LON_per_Load_Acc_InfoAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The delegate field for this operation is separate from the others, so concurrent
            ' calls to different operations each complete through their own callback.
            If (Me.LON_per_Load_Acc_InfoOperationCompleted Is Nothing) Then
                Me.LON_per_Load_Acc_InfoOperationCompleted = AddressOf Me.OnLON_per_Load_Acc_InfoOperationCompleted
            End If
            ' The request starts in the background, and this sub returns before any reply or error
            ' is known.
            Me.InvokeAsync("LON_per_Load_Acc_Info", New Object() {sCode, sBox}, Me.LON_per_Load_Acc_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per_Load_Acc_InfoOperationCompleted(ByVal arg As Object)
            ' The event-backing field is checked before the cast, so a malformed argument goes
            ' unnoticed when no handler is attached.
            If (Not (Me.LON_per_Load_Acc_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed args object and raises the event in one step; handlers receive
                ' this proxy as the sender.
                RaiseEvent LON_per_Load_Acc_InfoCompleted(Me, New LON_per_Load_Acc_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_per__Check_Login", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Check_Login(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String) As String
            ' Three strings in the order sCode, sUser, sPass become three child elements of the
            ' wrapped request. Swapping two of them would still compile, because all share one
            ' type, but the server would read each under the wrong element name.
            Dim results() As Object = Me.Invoke("LON_per__Check_Login", New Object() {sCode, sUser, sPass})
            ' The login result comes back as a string, not a Boolean, so the caller interprets its
            ' contents.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String)
            ' Passes Nothing as userState, so two login attempts started this way cannot be told
            ' apart in the completion event.
            Me.LON_per__Check_LoginAsync(sCode, sUser, sPass, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String, ByVal userState As Object)
            ' Only the first async login call takes this branch; later calls skip straight to
            ' InvokeAsync.
            If (Me.LON_per__Check_LoginOperationCompleted Is Nothing) Then
                Me.LON_per__Check_LoginOperationCompleted = AddressOf Me.OnLON_per__Check_LoginOperationCompleted
            End If
            ' The argument array repeats the blocking function's order. Reordering the parameters
            ' of one method without the other would send mismatched values.
            Me.InvokeAsync("LON_per__Check_Login", New Object() {sCode, sUser, sPass}, Me.LON_per__Check_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Check_LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The outcome, including any transport exception in Error, goes to handlers only
                ' through this event, never as a thrown exception.
                RaiseEvent LON_per__Check_LoginCompleted(Me, New LON_per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/per_Acc_Info_Update", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per_Acc_Info_Update(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String) As String
            ' Six strings in fixed order. For example, passing sPhone where sName belongs compiles
            ' cleanly, yet the server would store each value under the other's element.
            Dim results() As Object = Me.Invoke("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone})
            ' The reply is a string, so whether the update succeeded must be read from its
            ' contents by the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String)
            ' Forwards all six values unchanged and appends Nothing as the state token.
            Me.per_Acc_Info_UpdateAsync(sCode, sBox, sID, sDev, sName, sPhone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String, ByVal userState As Object)
            ' A single delegate serves every outstanding update call. The calls are told apart
            ' only by the userState each one was started with.
            If (Me.per_Acc_Info_UpdateOperationCompleted Is Nothing) Then
                Me.per_Acc_Info_UpdateOperationCompleted = AddressOf Me.Onper_Acc_Info_UpdateOperationCompleted
            End If
            ' The same six-element order as the blocking call is required, because the SOAP
            ' metadata for both comes from the blocking method's parameters.
            Me.InvokeAsync("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone}, Me.per_Acc_Info_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper_Acc_Info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per_Acc_Info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the update's reply from Results at index 0 of the typed args.
                RaiseEvent per_Acc_Info_UpdateCompleted(Me, New per_Acc_Info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/per__Check_Login", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_Login(ByVal sCode As String, ByVal sBox As String) As String
            ' This operation shares its shape, sCode and sBox, with several others in this class.
            ' Calling the wrong method sends the same values to a different operation without any
            ' compile error.
            Dim results() As Object = Me.Invoke("per__Check_Login", New Object() {sCode, sBox})
            ' Returns the string at index 0; a missing value reaches the caller as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String)
            Me.per__Check_LoginAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_LoginOperationCompleted Is Nothing) Then
                Me.per__Check_LoginOperationCompleted = AddressOf Me.Onper__Check_LoginOperationCompleted
            End If
            ' Starts the request in the background; the result arrives only through the Completed
            ' event raised by the callback below.
            Me.InvokeAsync("per__Check_Login", New Object() {sCode, sBox}, Me.per__Check_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Check_LoginCompleted(Me, New per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/per__Check_UserName", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_UserName(ByVal sCode As String, ByVal sBox As String) As Boolean
            ' This is the one operation in this part of the class whose reply is a Boolean rather
            ' than a string.
            Dim results() As Object = Me.Invoke("per__Check_UserName", New Object() {sCode, sBox})
            ' CType unboxes the reply. If results(0) is Nothing, the conversion yields False, so
            ' an empty reply reads the same as a negative answer.
            Return CType(results(0),Boolean)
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
            ' The async form carries the Boolean back inside the Results array as a boxed value;
            ' the typed args object has to unbox it.
            Me.InvokeAsync("per__Check_UserName", New Object() {sCode, sBox}, Me.per__Check_UserNameOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_UserNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Check_UserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Check_UserNameCompleted(Me, New per__Check_UserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_per__Skill_Set_Load", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Load(ByVal sCode As String) As String
            ' Sends a single argument, so the request element has one child, sCode.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Load", New Object() {sCode})
            ' The reply string is passed through unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String)
            ' Short overload forwarding Nothing as the state token.
            Me.LON_per__Skill_Set_LoadAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_LoadOperationCompleted
            End If
            ' The one-element argument array must stay in step with the single parameter of the
            ' blocking function.
            Me.InvokeAsync("LON_per__Skill_Set_Load", New Object() {sCode}, Me.LON_per__Skill_Set_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_LoadCompleted(Me, New LON_per__Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_per__Skill_Set_Check_Boxes_Load", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Check_Boxes_Load(ByVal sCode As String, ByVal sId As String) As String
            ' The second argument here is sId, not sBox, but it is sent the same way, as the
            ' second child element of the request.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String)
            Me.LON_per__Skill_Set_Check_Boxes_LoadAsync(sCode, sId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted
            End If
            ' The arguments are sent in the order sCode, sId, mirroring the blocking call's
            ' parameter order.
            Me.InvokeAsync("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId}, Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Check_Boxes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Check_Boxes_LoadCompleted(Me, New LON_per__Skill_Set_Check_Boxes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_per__Skill_Set_Subs_Load", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            ' Sends sCode and sCat. The Subs_Subs variant below takes the same arguments, so the
            ' operation name alone tells the server which call this is.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            Me.LON_per__Skill_Set_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_LoadOperationCompleted
            End If
            ' Each category request completes through this operation's own callback, which raises
            ' its own event.
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Subs_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_per__Skill_Set_Subs_Subs_Load", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            ' Same argument shape as the Subs load but a different operation name and SOAP action;
            ' confusing the two methods would still compile.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            Me.LON_per__Skill_Set_Subs_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted
            End If
            ' The request is queued without waiting; the reply is delivered to the event raised by
            ' the matching callback.
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Subs_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Subs_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.callservice.example/pserv/LON_Skillsets_Update", RequestNamespace:="http://wser.callservice.example/pserv/", ResponseNamespace:="http://wser.callservice.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_Skillsets_Update(ByVal sCode As String, ByVal sID As String, ByVal sSet As String) As String
            ' Three strings in the order sCode, sID, sSet. The reply array holds only the return
            ' value, because none of the parameters is ByRef.
            Dim results() As Object = Me.Invoke("LON_Skillsets_Update", New Object() {sCode, sID, sSet})
            ' The update's outcome is reported only through this returned string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String)
            ' Forwards with Nothing, so outstanding update calls started this way carry no
            ' distinguishing state.
            Me.LON_Skillsets_UpdateAsync(sCode, sID, sSet, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String, ByVal userState As Object)
            ' As with every other operation here, the callback delegate is created on first use
            ' and cached in this operation's own field.
            If (Me.LON_Skillsets_UpdateOperationCompleted Is Nothing) Then
                Me.LON_Skillsets_UpdateOperationCompleted = AddressOf Me.OnLON_Skillsets_UpdateOperationCompleted
            End If
            ' Passes the cached delegate so the base class can route the reply back into this
            ' proxy, in the order sCode, sID, sSet matching the blocking call.
            Me.InvokeAsync("LON_Skillsets_Update", New Object() {sCode, sID, sSet}, Me.LON_Skillsets_UpdateOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
