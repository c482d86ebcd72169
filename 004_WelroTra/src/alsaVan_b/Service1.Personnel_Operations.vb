' Exposes remote SOAP operations as methods on the Service1 client, each bound to the SOAP action
' and namespaces in its attribute and carrying only strings, dates and a Boolean. Each operation
' declared with an attribute here has three parts that work together. The first is a blocking
' function that calls Invoke and casts the returned object array. The second is a pair of Async
' overloads that starts InvokeAsync with a per-operation callback delegate, created on first use
' and then kept in a field. The third is a private handler that turns the raw completion data into
' that operation's typed Completed event, which callers subscribe to before starting the call.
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
        ''' Runs when the asynchronous call-type breakdown request finishes; InvokeAsync hands over
        ''' the completion data as a plain Object, so it has to be cast back before the typed event
        ''' can be built.
        ''' </summary>
        Private Sub OnReport__Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' Report__Call_Type_Breakdown_LoadCompletedEvent is the delegate behind the event;
            ' when no handler is attached the result is dropped without allocating any event
            ' arguments.
            If (Not (Me.Report__Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync passes an InvokeCompletedEventArgs to its
                ' callback; any other object here would raise InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so a
                ' subscriber must check Error and Cancelled before it relies on Results.
                RaiseEvent Report__Call_Type_Breakdown_LoadCompleted(Me, New Report__Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/Report__Admin_Call_Type_Breakdown_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke blocks until the response arrives and throws instead of returning on failure
            ' (a SOAP fault becomes a SoapException), so Er is left as the caller passed it. The
            ' name string must equal this method's name because Invoke finds the serialization
            ' metadata by that name, and the array order must match the parameter list; Er is sent
            ' as input too.
            Dim results() As Object = Me.Invoke("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' A wrapped response lists the return value first and then each ByRef parameter in
            ' declaration order; if the return element holds "A" and Er holds "B", results is
            ' {"A","B"}, Er becomes "B" and "A" is returned.
            Er = CType(results(1),String)
            ' If results(0) is Nothing the String cast returns Nothing, not an empty string, so
            ' callers should allow for both.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Passing Nothing as userState means overlapping calls cannot be told apart by
            ' UserState when their events fire.
            Me.Report__Admin_Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The callback delegate is built once per client instance and reused for later calls;
            ' the Nothing check only avoids allocating a new delegate each time.
            If (Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once and posts the callback through the
            ' SynchronizationContext current at this call, so in a UI application the event fires
            ' on the calling thread. Er is ByVal here, so the value the service sends back for Er
            ' is only reachable as element 1 of the completed event's results.
            Me.InvokeAsync("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' Handlers attached after the call starts but before it ends still get the event,
            ' since the handler list is read only here at completion.
            If (Not (Me.Report__Admin_Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' These event arguments are the only route by which the asynchronous return value
                ' and the returned Er reach callers.
                RaiseEvent Report__Admin_Call_Type_Breakdown_LoadCompleted(Me, New Report__Admin_Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__New_Personnel", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__New_Personnel(ByVal sCode As String, ByVal sBox As String) As String
            ' The values go out in the order sCode, sBox; since both are String, swapping them
            ' would still compile but each value would be sent under the other parameter's
            ' element.
            Dim results() As Object = Me.Invoke("LON_per__New_Personnel", New Object() {sCode, sBox})
            ' With no ByRef parameters the result array carries only the return value, at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards to the userState overload so both forms share one code path.
            Me.LON_per__New_PersonnelAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.LON_per__New_PersonnelOperationCompleted Is Nothing) Then
                ' Once set, the field keeps pointing at OnLON_per__New_PersonnelOperationCompleted
                ' for the life of the client, so later calls skip this assignment.
                Me.LON_per__New_PersonnelOperationCompleted = AddressOf Me.OnLON_per__New_PersonnelOperationCompleted
            End If
            ' This array has the same shape as the one the blocking call sends; a change to the
            ' parameters must be made in the name string, both arrays and both Async signatures
            ' together.
            Me.InvokeAsync("LON_per__New_Personnel", New Object() {sCode, sBox}, Me.LON_per__New_PersonnelOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__New_PersonnelOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__New_PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array goes into the event arguments as is; index 0 holds the
                ' string the service returned.
                RaiseEvent LON_per__New_PersonnelCompleted(Me, New LON_per__New_PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per_Load_Acc_Info", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per_Load_Acc_Info(ByVal sCode As String, ByVal sBox As String) As String
            ' A network or HTTP failure comes out of Invoke as an exception, for example a
            ' WebException, and never as a returned string.
            Dim results() As Object = Me.Invoke("LON_per_Load_Acc_Info", New Object() {sCode, sBox})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String)
            ' No state is attached, so a handler cannot use UserState to tell this call from
            ' another one in flight on the same client.
            Me.LON_per_Load_Acc_InfoAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.LON_per_Load_Acc_InfoOperationCompleted Is Nothing) Then
                ' The delegate stored here is the one InvokeAsync calls back;
                ' OnLON_per_Load_Acc_InfoOperationCompleted in turn raises
                ' LON_per_Load_Acc_InfoCompleted.
                Me.LON_per_Load_Acc_InfoOperationCompleted = AddressOf Me.OnLON_per_Load_Acc_InfoOperationCompleted
            End If
            ' userState is not sent to the service; it stays on the client and comes back
            ' unchanged as UserState, letting callers match replies to requests.
            Me.InvokeAsync("LON_per_Load_Acc_Info", New Object() {sCode, sBox}, Me.LON_per_Load_Acc_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per_Load_Acc_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per_Load_Acc_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is True when the call was stopped through CancelAsync with this call's
                ' userState; Results should not be read in that case.
                RaiseEvent LON_per_Load_Acc_InfoCompleted(Me, New LON_per_Load_Acc_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__Check_Login", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Check_Login(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String) As String
            ' sCode, sUser and sPass are written as three separate elements of the request body,
            ' in that order.
            Dim results() As Object = Me.Invoke("LON_per__Check_Login", New Object() {sCode, sUser, sPass})
            ' The outcome is whatever string the service returns; nothing is parsed or checked on
            ' the client side.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String)
            ' Without a userState, a cancel aimed at this particular login call cannot be issued.
            Me.LON_per__Check_LoginAsync(sCode, sUser, sPass, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String, ByVal userState As Object)
            If (Me.LON_per__Check_LoginOperationCompleted Is Nothing) Then
                Me.LON_per__Check_LoginOperationCompleted = AddressOf Me.OnLON_per__Check_LoginOperationCompleted
            End If
            ' The array has three values while the overload has four parameters, because userState
            ' is kept on the client and not serialized.
            Me.InvokeAsync("LON_per__Check_Login", New Object() {sCode, sUser, sPass}, Me.LON_per__Check_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Check_LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A login that fails on the service side but still returns normally arrives here
                ' with Error set to Nothing; only transport or SOAP faults fill Error.
                RaiseEvent LON_per__Check_LoginCompleted(Me, New LON_per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/per_Acc_Info_Update", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per_Acc_Info_Update(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String) As String
            ' Six strings go out as sCode, sBox, sID, sDev, sName, sPhone; because all are String,
            ' a wrong order would compile and silently send values under the wrong elements.
            Dim results() As Object = Me.Invoke("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone})
            ' The update's outcome comes back as a single string; no separate status flag is
            ' returned.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String)
            ' Forwards to the seven-parameter overload with Nothing as userState.
            Me.per_Acc_Info_UpdateAsync(sCode, sBox, sID, sDev, sName, sPhone, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String, ByVal userState As Object)
            If (Me.per_Acc_Info_UpdateOperationCompleted Is Nothing) Then
                ' The delegate is created on the first asynchronous update only; later calls reuse
                ' it.
                Me.per_Acc_Info_UpdateOperationCompleted = AddressOf Me.Onper_Acc_Info_UpdateOperationCompleted
            End If
            ' The six values must stay in the same order as in the blocking per_Acc_Info_Update
            ' call, since both go through the same operation metadata.
            Me.InvokeAsync("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone}, Me.per_Acc_Info_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper_Acc_Info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per_Acc_Info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the returned string through per_Acc_Info_UpdateCompletedEventArgs
                ' together with any Error from the call.
                RaiseEvent per_Acc_Info_UpdateCompleted(Me, New per_Acc_Info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/per__Check_Login", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_Login(ByVal sCode As String, ByVal sBox As String) As String
            ' This is a separate operation from LON_per__Check_Login, with its own SOAP action,
            ' and it takes sCode and sBox rather than a user and password.
            Dim results() As Object = Me.Invoke("per__Check_Login", New Object() {sCode, sBox})
            ' The service's string is returned as is; Nothing stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards to the three-parameter overload with Nothing as userState.
            Me.per__Check_LoginAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_LoginOperationCompleted Is Nothing) Then
                Me.per__Check_LoginOperationCompleted = AddressOf Me.Onper__Check_LoginOperationCompleted
            End If
            ' The operation name passed here must match the blocking method's name so the same
            ' request and response metadata are used.
            Me.InvokeAsync("per__Check_Login", New Object() {sCode, sBox}, Me.per__Check_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A subscriber reads the result through per__Check_LoginCompletedEventArgs, after
                ' it has checked Error and Cancelled.
                RaiseEvent per__Check_LoginCompleted(Me, New per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/per__Check_UserName", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_UserName(ByVal sCode As String, ByVal sBox As String) As Boolean
            ' The request has the same two string parameters as several other calls here; only the
            ' operation name and SOAP action set it apart.
            Dim results() As Object = Me.Invoke("per__Check_UserName", New Object() {sCode, sBox})
            ' This is the only operation here whose result is cast to Boolean; if results(0) were
            ' Nothing, CType would give False instead of throwing, so a missing value reads the
            ' same as a False answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards with Nothing as userState.
            Me.per__Check_UserNameAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_UserNameOperationCompleted Is Nothing) Then
                Me.per__Check_UserNameOperationCompleted = AddressOf Me.Onper__Check_UserNameOperationCompleted
            End If
            ' The result array the callback receives holds a Boolean at index 0, not a string.
            Me.InvokeAsync("per__Check_UserName", New Object() {sCode, sBox}, Me.per__Check_UserNameOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_UserNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Check_UserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read a Boolean from these arguments rather than the string the other
                ' events carry.
                RaiseEvent per__Check_UserNameCompleted(Me, New per__Check_UserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__Skill_Set_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Load(ByVal sCode As String) As String
            ' Only sCode is sent, but it still goes in an Object array whose single element
            ' matches the single parameter.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Load", New Object() {sCode})
            ' The whole answer is one string; any structure inside it is left to the caller to
            ' interpret.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String)
            ' Forwards the single argument together with a Nothing userState.
            Me.LON_per__Skill_Set_LoadAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_LoadOperationCompleted Is Nothing) Then
                ' The stored delegate routes completion to
                ' OnLON_per__Skill_Set_LoadOperationCompleted, which raises
                ' LON_per__Skill_Set_LoadCompleted.
                Me.LON_per__Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_LoadOperationCompleted
            End If
            ' The one-element array mirrors the blocking call's array; the two must change
            ' together.
            Me.InvokeAsync("LON_per__Skill_Set_Load", New Object() {sCode}, Me.LON_per__Skill_Set_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments wrap the raw results, so index 0 of Results is the string
                ' the service returned.
                RaiseEvent LON_per__Skill_Set_LoadCompleted(Me, New LON_per__Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__Skill_Set_Check_Boxes_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Check_Boxes_Load(ByVal sCode As String, ByVal sId As String) As String
            ' sCode and sId are sent in that order under the element names taken from the
            ' parameter names.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String)
            ' Forwards to the overload that takes userState.
            Me.LON_per__Skill_Set_Check_Boxes_LoadAsync(sCode, sId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted
            End If
            ' Several requests of this operation can run at once on one client; a distinct
            ' userState per call is how their completions are told apart.
            Me.InvokeAsync("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId}, Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Check_Boxes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set when the request failed; Cancelled is set when it was cancelled.
                RaiseEvent LON_per__Skill_Set_Check_Boxes_LoadCompleted(Me, New LON_per__Skill_Set_Check_Boxes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__Skill_Set_Subs_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            ' sCat is the second element of the request, after sCode.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            ' Forwards with Nothing as userState.
            Me.LON_per__Skill_Set_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_LoadOperationCompleted
            End If
            ' The request goes out under the LON_per__Skill_Set_Subs_Load operation name; the
            ' completion arrives later through OnLON_per__Skill_Set_Subs_LoadOperationCompleted.
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Subs_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState arrive together; reading Results alone
                ' can miss a failed call.
                RaiseEvent LON_per__Skill_Set_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_per__Skill_Set_Subs_Subs_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            ' Takes the same sCode and sCat pair as LON_per__Skill_Set_Subs_Load but names a
            ' different operation, so the two differ only in the name string and the SOAP action.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            ' Forwards with Nothing as userState.
            Me.LON_per__Skill_Set_Subs_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted
            End If
            ' A mistake in this name string would send the request as the wrong operation or fail
            ' the metadata lookup, even with correct arguments.
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Subs_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event is raised only when a handler is attached at the moment the call
                ' completes.
                RaiseEvent LON_per__Skill_Set_Subs_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON_Skillsets_Update", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_Skillsets_Update(ByVal sCode As String, ByVal sID As String, ByVal sSet As String) As String
            ' The values go out in the order sCode, sID, sSet; sSet travels as a single string, so
            ' any list inside it has to be packed by the caller.
            Dim results() As Object = Me.Invoke("LON_Skillsets_Update", New Object() {sCode, sID, sSet})
            ' The service's reply to the update is returned as a string with no client-side
            ' checks.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String)
            ' Forwards to the four-parameter overload with Nothing as userState.
            Me.LON_Skillsets_UpdateAsync(sCode, sID, sSet, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String, ByVal userState As Object)
            If (Me.LON_Skillsets_UpdateOperationCompleted Is Nothing) Then
                Me.LON_Skillsets_UpdateOperationCompleted = AddressOf Me.OnLON_Skillsets_UpdateOperationCompleted
            End If
            ' The three values must keep the order of the blocking LON_Skillsets_Update call.
            Me.InvokeAsync("LON_Skillsets_Update", New Object() {sCode, sID, sSet}, Me.LON_Skillsets_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_Skillsets_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_Skillsets_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the string reply together with the userState given when the
                ' call started.
                RaiseEvent LON_Skillsets_UpdateCompleted(Me, New LON_Skillsets_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON__PER_Pull_Skill_Set_Load", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Pull_Skill_Set_Load(ByVal sCode As String, ByVal sId As String) As String
            ' sCode and sId are sent in that order; the reply is a single string.
            Dim results() As Object = Me.Invoke("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String)
            ' Forwards with Nothing as userState.
            Me.LON__PER_Pull_Skill_Set_LoadAsync(sCode, sId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            If (Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON__PER_Pull_Skill_Set_LoadOperationCompleted
            End If
            ' InvokeAsync returns before the reply arrives, so the caller must not expect results
            ' until LON__PER_Pull_Skill_Set_LoadCompleted fires.
            Me.InvokeAsync("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId}, Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON__PER_Pull_Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Pull_Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the call failed, Error holds the exception that the blocking form would
                ' have thrown.
                RaiseEvent LON__PER_Pull_Skill_Set_LoadCompleted(Me, New LON__PER_Pull_Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.example/pserv/LON__PER_Skill_Set_Save", RequestNamespace:="http://service.example/pserv/", ResponseNamespace:="http://service.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Skill_Set_Save(ByVal sCode As String, ByVal sId As String, ByVal sBox As String) As String
            ' The values go out in the order sCode, sId, sBox; an exception from Invoke means no
            ' saved result is returned to the caller.
            Dim results() As Object = Me.Invoke("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox})
            ' Index 0 of the result array is the only output of this operation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String)
            ' Forwards to the overload that takes userState, passing Nothing.
            Me.LON__PER_Skill_Set_SaveAsync(sCode, sId, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.LON__PER_Skill_Set_SaveOperationCompleted Is Nothing) Then
                Me.LON__PER_Skill_Set_SaveOperationCompleted = AddressOf Me.OnLON__PER_Skill_Set_SaveOperationCompleted
            End If
            ' The completion runs OnLON__PER_Skill_Set_SaveOperationCompleted through the delegate
            ' stored above.
            Me.InvokeAsync("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox}, Me.LON__PER_Skill_Set_SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON__PER_Skill_Set_SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Skill_Set_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' LON__PER_Skill_Set_SaveCompletedEventArgs carries the raw results; subscribers
                ' should check Error and Cancelled before they read the returned string.
                RaiseEvent LON__PER_Skill_Set_SaveCompleted(Me, New LON__PER_Skill_Set_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
