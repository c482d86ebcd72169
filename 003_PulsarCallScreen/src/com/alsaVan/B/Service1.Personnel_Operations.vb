' Client-side proxy operations for a SOAP web service covering call-type breakdown reports,
' personnel login and account lookups, and skill-set loading and updating. Each operation has the
' same shape: a blocking method that passes its arguments to the base class's Invoke and casts the
' returned object array, plus two async overloads that queue the same call through InvokeAsync. On
' the async path, each operation keeps its own callback field, filled on first use and reused
' afterwards. A private completion handler wraps the base class's InvokeCompletedEventArgs into an
' operation-specific args type and raises the matching Completed event. The order of values in
' each Object array must match the parameter order of the service's wrapped request element.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAPAction string and the request and response namespaces must match the service
        ''' description exactly. Literal use with Wrapped style serializes the parameters as child
        ''' elements of one element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Call_Type_Breakdown_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Invoke returns the return value at index 0, followed by each ByRef parameter in
            ' declaration order. With the single ByRef Er, the array holds two entries: the report
            ' string at 0 and the server's Er at 1.
            Dim results() As Object = Me.Invoke("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' The caller's Er variable is overwritten with the value from the response, so after
            ' the call it no longer holds what was passed in. A non-string value at this index
            ' would make the cast throw.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload forwards with a Nothing user state, so the completion event's UserState is
        ''' Nothing and overlapping calls cannot be told apart by state.
        ''' </summary>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er is taken ByVal here, unlike in the blocking method, so the caller's variable is never
        ''' updated by the async path.
        ''' </summary>
        Public Overloads Sub Report__Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The callback delegate is created only on the first async call and cached in the
            ' field, so later calls reuse the same instance.
            If (Me.Report__Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' The server's returned Er reaches the caller only inside the Results array carried by
            ' the completion event args, not through the Er argument.
            Me.InvokeAsync("Report__Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync calls this when the request finishes, whether it succeeded, failed or was
        ''' cancelled; arg is the base class's InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnReport__Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' The Event suffix names the delegate field VB generates behind the event, so this
            ' check skips building event args when no handler is subscribed.
            If (Not (Me.Report__Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed through even when Error is set or Cancelled is true, so
                ' subscribers must check those two before reading a result.
                RaiseEvent Report__Call_Type_Breakdown_LoadCompleted(Me, New Report__Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Bound to a different SOAPAction from the breakdown operation above, so the two reach
        ''' separate server operations despite having identical parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Admin_Call_Type_Breakdown_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' For example, Er = "", a code, sDate and eDate bounding the range, and a locations
            ' string are sent as five elements in that order. The reply array then has the report
            ' at index 0 and the server's Er at index 1.
            Dim results() As Object = Me.Invoke("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            Er = CType(results(1),String)
            ' Cast last, after Er has already been assigned, so if this cast throws the caller's
            ' Er still holds the server's value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state; it leads to the same lazily cached callback as
        ''' the full overload.
        ''' </summary>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Admin_Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller passes Er by value, so any Er the server sends back is visible only through
        ''' the completion event's results.
        ''' </summary>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The check keeps a single callback instance per proxy object instead of allocating a
            ' new delegate for each request.
            If (Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' The argument array must keep the same order as in the blocking
            ' Report__Admin_Call_Type_Breakdown_Load, because the serializer maps values by
            ' position.
            Me.InvokeAsync("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' When no handler has subscribed, the completed call's outcome, including any Error,
            ' is dropped without notice.
            If (Not (Me.Report__Admin_Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Error, Cancelled and UserState values from the base class are forwarded
                ' unchanged in the operation-specific args.
                RaiseEvent Report__Admin_Call_Type_Breakdown_LoadCompleted(Me, New Report__Admin_Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation declares no ByRef parameters, so the response array carries only the
        ''' return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_per__New_Personnel", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__New_Personnel(ByVal sCode As String, ByVal sBox As String) As String
            ' The array sent is {sCode, sBox}; its element order fixes the order of the request's
            ' child elements.
            Dim results() As Object = Me.Invoke("LON_per__New_Personnel", New Object() {sCode, sBox})
            ' Only index 0 exists here, because there is no ByRef parameter to echo back.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, so handlers receive Nothing as UserState for calls
        ''' started this way.
        ''' </summary>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String)
            Me.LON_per__New_PersonnelAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass a distinct userState for each concurrent request if the completion handler needs to
        ''' match replies to requests.
        ''' </summary>
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The callback field is filled lazily and reused afterwards, so repeated calls do not
            ' allocate new delegates.
            If (Me.LON_per__New_PersonnelOperationCompleted Is Nothing) Then
                Me.LON_per__New_PersonnelOperationCompleted = AddressOf Me.OnLON_per__New_PersonnelOperationCompleted
            End If
            Me.InvokeAsync("LON_per__New_Personnel", New Object() {sCode, sBox}, Me.LON_per__New_PersonnelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Invoked by the base class after the asynchronous request ends; it turns the generic
        ''' completion args into the event's typed args.
        ''' </summary>
        Private Sub OnLON_per__New_PersonnelOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__New_PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the same Results array the base class produced, with the
                ' returned string at index 0 when the call succeeded.
                RaiseEvent LON_per__New_PersonnelCompleted(Me, New LON_per__New_PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same two-string request shape as LON_per__New_Personnel, but its SOAPAction
        ''' points to a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_per_Load_Acc_Info", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per_Load_Acc_Info(ByVal sCode As String, ByVal sBox As String) As String
            ' Like the other blocking methods, Invoke throws a SoapException on a SOAP fault
            ' instead of returning a value.
            Dim results() As Object = Me.Invoke("LON_per_Load_Acc_Info", New Object() {sCode, sBox})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String)
            Me.LON_per_Load_Acc_InfoAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same userState is handed back in the completion event, so it can carry a reference
        ''' to whatever the caller needs when the reply arrives.
        ''' </summary>
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.LON_per_Load_Acc_InfoOperationCompleted Is Nothing) Then
                Me.LON_per_Load_Acc_InfoOperationCompleted = AddressOf Me.OnLON_per_Load_Acc_InfoOperationCompleted
            End If
            ' The request is queued and this method returns at once; the result arrives only
            ' through LON_per_Load_Acc_InfoCompleted.
            Me.InvokeAsync("LON_per_Load_Acc_Info", New Object() {sCode, sBox}, Me.LON_per_Load_Acc_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per_Load_Acc_InfoOperationCompleted(ByVal arg As Object)
            ' Skips event args construction when no handler has subscribed.
            If (Not (Me.LON_per_Load_Acc_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per_Load_Acc_InfoCompleted(Me, New LON_per_Load_Acc_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three inputs, serialized as string elements in the order sCode, sUser, sPass.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_per__Check_Login", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Check_Login(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String) As String
            ' Reordering this array would send the user name in the password element and the
            ' reverse, because values are mapped by position.
            Dim results() As Object = Me.Invoke("LON_per__Check_Login", New Object() {sCode, sUser, sPass})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String)
            Me.LON_per__Check_LoginAsync(sCode, sUser, sPass, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the login check; the reply string is delivered through
        ''' LON_per__Check_LoginCompleted.
        ''' </summary>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String, ByVal userState As Object)
            If (Me.LON_per__Check_LoginOperationCompleted Is Nothing) Then
                Me.LON_per__Check_LoginOperationCompleted = AddressOf Me.OnLON_per__Check_LoginOperationCompleted
            End If
            ' The three arguments are packed in the same order as in the blocking
            ' LON_per__Check_Login method.
            Me.InvokeAsync("LON_per__Check_Login", New Object() {sCode, sUser, sPass}, Me.LON_per__Check_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Check_LoginOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing until a handler is attached; until then the
            ' completed login result is discarded.
            If (Not (Me.LON_per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Check_LoginCompleted(Me, New LON_per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six string parameters sent in the order sCode, sBox, sID, sDev, sName, sPhone; all six
        ''' are required by the method signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per_Acc_Info_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per_Acc_Info_Update(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String) As String
            ' A Nothing argument is still placed in the array; how the serializer writes it
            ' depends on the service's schema for that element.
            Dim results() As Object = Me.Invoke("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String)
            Me.per_Acc_Info_UpdateAsync(sCode, sBox, sID, sDev, sName, sPhone, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same argument order as the blocking per_Acc_Info_Update, followed by userState, which is
        ''' not sent to the server.
        ''' </summary>
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String, ByVal userState As Object)
            If (Me.per_Acc_Info_UpdateOperationCompleted Is Nothing) Then
                Me.per_Acc_Info_UpdateOperationCompleted = AddressOf Me.Onper_Acc_Info_UpdateOperationCompleted
            End If
            ' userState goes to InvokeAsync separately from the argument array, so it stays on the
            ' client and only returns through the completion event.
            Me.InvokeAsync("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone}, Me.per_Acc_Info_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper_Acc_Info_UpdateOperationCompleted(ByVal arg As Object)
            ' Builds the typed args only when the per_Acc_Info_UpdateCompleted event has at least
            ' one handler.
            If (Not (Me.per_Acc_Info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per_Acc_Info_UpdateCompleted(Me, New per_Acc_Info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from LON_per__Check_Login in both SOAPAction and parameters: it sends two
        ''' values, sCode and sBox, not three.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__Check_Login", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_Login(ByVal sCode As String, ByVal sBox As String) As String
            ' The reply array holds only the returned string at index 0.
            Dim results() As Object = Me.Invoke("per__Check_Login", New Object() {sCode, sBox})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String)
            Me.per__Check_LoginAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the two-argument check and reports back through per__Check_LoginCompleted.
        ''' </summary>
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_LoginOperationCompleted Is Nothing) Then
                Me.per__Check_LoginOperationCompleted = AddressOf Me.Onper__Check_LoginOperationCompleted
            End If
            Me.InvokeAsync("per__Check_Login", New Object() {sCode, sBox}, Me.per__Check_LoginOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_LoginOperationCompleted(ByVal arg As Object)
            ' Events raised through this handler go only to handlers subscribed to
            ' per__Check_LoginCompleted; subscribers to the similarly named
            ' LON_per__Check_LoginCompleted are not notified.
            If (Not (Me.per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Check_LoginCompleted(Me, New per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation in this set that returns Boolean rather than String, so the typed
        ''' event args carry a Boolean at Results index 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__Check_UserName", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_UserName(ByVal sCode As String, ByVal sBox As String) As Boolean
            Dim results() As Object = Me.Invoke("per__Check_UserName", New Object() {sCode, sBox})
            ' CType unboxes the Boolean that the serializer produced from the response.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String)
            Me.per__Check_UserNameAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the check; on success, Results(0) in the completed event holds the Boolean
        ''' answer.
        ''' </summary>
        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_UserNameOperationCompleted Is Nothing) Then
                Me.per__Check_UserNameOperationCompleted = AddressOf Me.Onper__Check_UserNameOperationCompleted
            End If
            Me.InvokeAsync("per__Check_UserName", New Object() {sCode, sBox}, Me.per__Check_UserNameOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Check_UserNameOperationCompleted(ByVal arg As Object)
            ' A failure or cancellation still raises the event, with Error or Cancelled set, as
            ' long as a handler is attached.
            If (Not (Me.per__Check_UserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Check_UserNameCompleted(Me, New per__Check_UserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with a single input, so the request array has one element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_per__Skill_Set_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Load(ByVal sCode As String) As String
            ' The one-element array {sCode} still has to be an array, because Invoke takes the
            ' parameters as an Object array.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String)
            Me.LON_per__Skill_Set_LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only optional extra; sCode is always sent.
        ''' </summary>
        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_LoadOperationCompleted
            End If
            ' The callback field checked above ensures the completion handler receives the outcome
            ' of this queued call.
            Me.InvokeAsync("LON_per__Skill_Set_Load", New Object() {sCode}, Me.LON_per__Skill_Set_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_LoadCompleted(Me, New LON_per__Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode and sId, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_per__Skill_Set_Check_Boxes_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Check_Boxes_Load(ByVal sCode As String, ByVal sId As String) As String
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String)
            Me.LON_per__Skill_Set_Check_Boxes_LoadAsync(sCode, sId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the load; the reply string comes back through
        ''' LON_per__Skill_Set_Check_Boxes_LoadCompleted.
        ''' </summary>
        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId}, Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted(ByVal arg As Object)
            ' As with the other handlers, no event args are built when nothing is subscribed.
            If (Not (Me.LON_per__Skill_Set_Check_Boxes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Check_Boxes_LoadCompleted(Me, New LON_per__Skill_Set_Check_Boxes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes sCode and a category string sCat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_per__Skill_Set_Subs_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            ' Paired with LON_per__Skill_Set_Subs_Subs_Load below: both send {sCode, sCat} and
            ' differ only in the SOAPAction invoked.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            Me.LON_per__Skill_Set_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the call with an optional userState, which is returned unchanged in the
        ''' completion event.
        ''' </summary>
        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Subs_LoadOperationCompleted(ByVal arg As Object)
            ' Only handlers of LON_per__Skill_Set_Subs_LoadCompleted are notified; the Subs_Subs
            ' variant raises its own separate event.
            If (Not (Me.LON_per__Skill_Set_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two inputs as LON_per__Skill_Set_Subs_Load, but the distinct SOAPAction
        ''' routes the request to a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_per__Skill_Set_Subs_Subs_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            ' Passing the wrong sCat still sends a well-formed request; the server decides the
            ' response.
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            Me.LON_per__Skill_Set_Subs_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is cached independently of the Subs_Load callback, so the two operations
        ''' never share a completion path.
        ''' </summary>
        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted(ByVal arg As Object)
            ' Builds the typed args from the base class's completion data only when a handler is
            ' attached.
            If (Not (Me.LON_per__Skill_Set_Subs_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Subs_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three strings, sCode, sID and sSet, and returns the server's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON_Skillsets_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_Skillsets_Update(ByVal sCode As String, ByVal sID As String, ByVal sSet As String) As String
            ' Element order in the request follows this array: code, then ID, then set.
            Dim results() As Object = Me.Invoke("LON_Skillsets_Update", New Object() {sCode, sID, sSet})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String)
            Me.LON_Skillsets_UpdateAsync(sCode, sID, sSet, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form keeps the same argument order and adds only the userState.
        ''' </summary>
        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String, ByVal userState As Object)
            ' On the first async call, this fills the callback field with
            ' OnLON_Skillsets_UpdateOperationCompleted; later calls reuse it.
            If (Me.LON_Skillsets_UpdateOperationCompleted Is Nothing) Then
                Me.LON_Skillsets_UpdateOperationCompleted = AddressOf Me.OnLON_Skillsets_UpdateOperationCompleted
            End If
            ' The request is queued and this method returns immediately; the outcome is delivered
            ' through the cached callback.
            Me.InvokeAsync("LON_Skillsets_Update", New Object() {sCode, sID, sSet}, Me.LON_Skillsets_UpdateOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
