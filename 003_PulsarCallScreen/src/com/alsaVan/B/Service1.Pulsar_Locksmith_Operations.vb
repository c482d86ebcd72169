' Wraps each operation of a remote SOAP web service in the partial Service1 class as one blocking
' function, two asynchronous overloads and one private completion callback. The blocking function
' passes its arguments, in parameter order, to the inherited Invoke and casts the first element of
' the returned array to its declared type. The asynchronous overloads create a callback delegate
' on first use, store it on the instance, and hand the same argument array to InvokeAsync. When
' the response arrives, the callback turns the InvokeCompletedEventArgs into an event args object
' for that operation and raises the matching Completed event. per__Call_Mistakes_Load is the only
' operation that also returns data through a ByRef parameter, which it reads from the second
' result slot.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action URI and both namespaces must match what the server expects. With literal use
        ''' and the wrapped style, the method name becomes the request element and each parameter
        ''' name becomes a child element in parameter order, so renaming or reordering a parameter
        ''' changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/acc_Delete_Accounts", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Delete_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String) As String
            ' Invoke finds this method's SOAP settings through the name string, so the string must
            ' stay equal to the function name. The array must follow the parameter list exactly. A
            ' server fault is thrown as an exception here instead of being returned.
            Dim results() As Object = Me.Invoke("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID})
            ' Slot 0 always holds the return value. If the response has no return element, CType
            ' turns the Nothing into a Nothing string, so callers can receive Nothing as well as
            ' text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. The base class tracks pending asynchronous calls by their
        ''' state object, so if a second call starts through this overload before the first one
        ''' ends, it is rejected. Callers that overlap calls must use the overload that takes a
        ''' distinct state.
        ''' </summary>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String)
            Me.acc_Delete_AccountsAsync(sBox, sCode, oCom, ID, Nothing)
        End Sub
        
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String, ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call. Every later call of
            ' this operation on the same instance reuses the stored delegate instead of allocating
            ' a new one.
            If (Me.acc_Delete_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Delete_AccountsOperationCompleted = AddressOf Me.Onacc_Delete_AccountsOperationCompleted
            End If
            ' Returns at once without waiting. A transport or server error does not surface here;
            ' it arrives later in the Error field that the callback forwards.
            Me.InvokeAsync("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID}, Me.acc_Delete_AccountsOperationCompleted, userState)
        End Sub
        
        Private Sub Onacc_Delete_AccountsOperationCompleted(ByVal arg As Object)
            ' Visual Basic names an event's hidden backing delegate after the event with the
            ' suffix Event. If no handler is attached, the check fails, no args are built, and the
            ' call's result is dropped without notice.
            If (Not (Me.acc_Delete_AccountsCompletedEvent) Is Nothing) Then
                ' InvokeAsync calls this callback with an InvokeCompletedEventArgs, so the cast
                ' holds for any call started by the overload above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. Handlers can
                ' tell a failed or cancelled call from a successful one, and can match the event
                ' to the call through the state object they passed in.
                RaiseEvent acc_Delete_AccountsCompleted(Me, New acc_Delete_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The double underscore belongs to the wire name. It appears in the action URI, in the
        ''' request element and in the Invoke string, and all three must stay identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__Call_Mistakes_Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Update(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String) As String
            ' iRef is declared as String, so it travels as text. The server receives whatever
            ' characters the caller passes, with no numeric check on this side.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the three arguments unchanged and supplies Nothing as the state object.
        ''' </summary>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String)
            Me.per__Call_Mistakes_UpdateAsync(sBox, sCode, iRef, Nothing)
        End Sub
        
        ''' <summary>
        ''' This has the same lazy setup and argument order as the blocking
        ''' per__Call_Mistakes_Update, so a change to one parameter list must be made in both
        ''' places.
        ''' </summary>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String, ByVal userState As Object)
            If (Me.per__Call_Mistakes_UpdateOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_UpdateOperationCompleted = AddressOf Me.Onper__Call_Mistakes_UpdateOperationCompleted
            End If
            ' The operation name string must match the blocking method's name, because InvokeAsync
            ' looks up the same SOAP settings by it.
            Me.InvokeAsync("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef}, Me.per__Call_Mistakes_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Call_Mistakes_UpdateOperationCompleted(ByVal arg As Object)
            ' With no subscriber, a completed update produces no notification.
            If (Not (Me.per__Call_Mistakes_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Call_Mistakes_UpdateCompleted(Me, New per__Call_Mistakes_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mixes strings with a Date. The serializer writes dDate as an xs:dateTime value, time
        ''' part included, in the position given by the parameter order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__Call_Mistakes_Add", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Add(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String) As String
            ' The array order sBox, sCode, ss, dDate, Notes must match the parameter list, because
            ' Invoke maps array positions to parameters and not to names.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all five values and supplies Nothing as state.
        ''' </summary>
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String)
            Me.per__Call_Mistakes_AddAsync(sBox, sCode, ss, dDate, Notes, Nothing)
        End Sub
        
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String, ByVal userState As Object)
            If (Me.per__Call_Mistakes_AddOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_AddOperationCompleted = AddressOf Me.Onper__Call_Mistakes_AddOperationCompleted
            End If
            ' The Date is boxed into the Object array in the same way as in the blocking call, so
            ' both paths send identical requests.
            Me.InvokeAsync("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes}, Me.per__Call_Mistakes_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Call_Mistakes_AddOperationCompleted(ByVal arg As Object)
            ' Add results reach callers only through per__Call_Mistakes_AddCompleted, and only
            ' when a handler is attached.
            If (Not (Me.per__Call_Mistakes_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Call_Mistakes_AddCompleted(Me, New per__Call_Mistakes_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is ByRef, which makes it an in/out parameter. Its current value goes into the
        ''' request, and the response carries a new value back next to the return string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__Call_Mistakes_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Load(ByRef Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er is placed first because it is first in the parameter list. A value the caller
            ' left in Er is sent to the server too.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate})
            ' The return value fills slot 0, and out values follow in declaration order, so Er is
            ' in slot 1. If Invoke throws, this line never runs and the caller's Er keeps its old
            ' value.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Er is taken ByVal here, so the asynchronous path cannot write back to the caller's
        ''' variable. Any returned Er can only be reached through the Results array given to the
        ''' completed event args.
        ''' </summary>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.per__Call_Mistakes_LoadAsync(Er, sBox, sCode, sDate, eDate, Nothing)
        End Sub
        
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.per__Call_Mistakes_LoadOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_LoadOperationCompleted = AddressOf Me.Onper__Call_Mistakes_LoadOperationCompleted
            End If
            ' The same five-element array as the synchronous call is sent, with Er first.
            Me.InvokeAsync("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate}, Me.per__Call_Mistakes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__Call_Mistakes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Call_Mistakes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' For this operation the Results array holds two entries, the return string at 0
                ' and the returned Er at 1, and both are passed into the event args.
                RaiseEvent per__Call_Mistakes_LoadCompleted(Me, New per__Call_Mistakes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iPer is a String, like iRef in the Update operation above. The wire element is named
        ''' iPer, so the parameter name cannot change without changing the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__extra_info_Update", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Three strings are sent in parameter order, and the single string in slot 0 is the
            ' whole result.
            Dim results() As Object = Me.Invoke("per__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as state, which carries the same overlap limit as the other short
        ''' overloads.
        ''' </summary>
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.per__extra_info_UpdateOperationCompleted = AddressOf Me.Onper__extra_info_UpdateOperationCompleted
            End If
            ' The callback stored just above is the one run when the response arrives.
            Me.InvokeAsync("per__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.per__extra_info_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onper__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__extra_info_UpdateCompleted(Me, New per__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the only operation here that takes no sBox or sCode arguments. It sends the note
        ''' text, title and recipient string, and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Email_Note", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Email_Note(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String) As Boolean
            Dim results() As Object = Me.Invoke("Email_Note", New Object() {sNote, sTitle, sWho})
            ' CType of Nothing to Boolean yields False, so a missing return element cannot be told
            ' apart from a real False result.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String)
            ' Forwards with Nothing as state.
            Me.Email_NoteAsync(sNote, sTitle, sWho, Nothing)
        End Sub
        
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Email_NoteOperationCompleted Is Nothing) Then
                Me.Email_NoteOperationCompleted = AddressOf Me.OnEmail_NoteOperationCompleted
            End If
            ' The three strings keep the same order as the blocking call: sNote, sTitle, sWho.
            Me.InvokeAsync("Email_Note", New Object() {sNote, sTitle, sWho}, Me.Email_NoteOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmail_NoteOperationCompleted(ByVal arg As Object)
            ' Without a handler, the Boolean outcome of an asynchronous send is lost.
            If (Not (Me.Email_NoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Email_NoteCompleted(Me, New Email_NoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the wrapped request element is sent empty and only the return
        ''' string carries information.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/run_me_bitch", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function run_me_bitch() As String
            ' New Object(-1) {} declares an array with upper bound -1, which is a zero-length
            ' array. Invoke needs an array object even when there are no parameters.
            Dim results() As Object = Me.Invoke("run_me_bitch", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub run_me_bitchAsync()
            ' The only argument to forward is the state, which is Nothing here.
            Me.run_me_bitchAsync(Nothing)
        End Sub
        
        Public Overloads Sub run_me_bitchAsync(ByVal userState As Object)
            If (Me.run_me_bitchOperationCompleted Is Nothing) Then
                Me.run_me_bitchOperationCompleted = AddressOf Me.Onrun_me_bitchOperationCompleted
            End If
            ' The zero-length array is rebuilt on each call, and nothing else is sent.
            Me.InvokeAsync("run_me_bitch", New Object(-1) {}, Me.run_me_bitchOperationCompleted, userState)
        End Sub
        
        Private Sub Onrun_me_bitchOperationCompleted(ByVal arg As Object)
            ' The event's backing delegate is checked in the same way as for the other operations,
            ' so an unobserved call raises nothing.
            If (Not (Me.run_me_bitchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent run_me_bitchCompleted(Me, New run_me_bitchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a parameterless call like run_me_bitch. The server decides the whole response,
        ''' and the string in slot 0 is returned as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/pulsar_account__Signup", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup() As String
            ' An empty argument array is sent because the method has no parameters.
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pulsar_account__SignupAsync()
            ' Forwards with Nothing as state.
            Me.pulsar_account__SignupAsync(Nothing)
        End Sub
        
        Public Overloads Sub pulsar_account__SignupAsync(ByVal userState As Object)
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            ' This shares the completion pattern of the other operations, and the Signup result is
            ' delivered only through its Completed event.
            Me.InvokeAsync("pulsar_account__Signup", New Object(-1) {}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter order here is sCode, then sBox, which is the reverse of most operations in
        ''' this file. Both are strings, so a call written out of habit with the two swapped still
        ''' compiles, and the server receives each value under the wrong element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/pulsar__Special_Accounts_Assign", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar__Special_Accounts_Assign(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String) As Boolean
            ' The array follows the reversed order, so sCode is placed first.
            Dim results() As Object = Me.Invoke("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String)
            ' Keeps the sCode, sBox order when forwarding.
            Me.pulsar__Special_Accounts_AssignAsync(sCode, sBox, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.pulsar__Special_Accounts_AssignOperationCompleted Is Nothing) Then
                Me.pulsar__Special_Accounts_AssignOperationCompleted = AddressOf Me.Onpulsar__Special_Accounts_AssignOperationCompleted
            End If
            ' The same reversed order is used in the asynchronous request.
            Me.InvokeAsync("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs}, Me.pulsar__Special_Accounts_AssignOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar__Special_Accounts_AssignOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar__Special_Accounts_AssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar__Special_Accounts_AssignCompleted(Me, New pulsar__Special_Accounts_AssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oLoc is a Single, which is sent as xs:float, and whole numbers are exact only up to
        ''' 16,777,216. For example, passing 16777217 sends 16777216. iMonth and iYear are sent
        ''' exactly as given, with no range check on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/pulsar_Get_Disputed", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_Get_Disputed(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' The Single and the two Integers are boxed in parameter order.
            Dim results() As Object = Me.Invoke("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer)
            ' Forwards with Nothing as state.
            Me.pulsar_Get_DisputedAsync(oLoc, iMonth, iYear, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.pulsar_Get_DisputedOperationCompleted Is Nothing) Then
                Me.pulsar_Get_DisputedOperationCompleted = AddressOf Me.Onpulsar_Get_DisputedOperationCompleted
            End If
            ' The same boxed Single is sent as in the blocking call, so the same precision limit
            ' applies.
            Me.InvokeAsync("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear}, Me.pulsar_Get_DisputedOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_Get_DisputedOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_Get_DisputedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_Get_DisputedCompleted(Me, New pulsar_Get_DisputedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Combines a Single location, two strings and a Date. The Boolean result falls back to
        ''' False when the response gives no value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/pulsar_LS_Scheduled_New", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date) As Boolean
            ' Four values are sent in parameter order, with oScheduled written as xs:dateTime.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date)
            ' Forwards with Nothing as state.
            Me.pulsar_LS_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal userState As Object)
            If (Me.pulsar_LS_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_NewOperationCompleted
            End If
            ' The argument array matches the blocking call one for one.
            Me.InvokeAsync("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled}, Me.pulsar_LS_Scheduled_NewOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_LS_Scheduled_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS_Scheduled_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS_Scheduled_NewCompleted(Me, New pulsar_LS_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same Single oLoc as the other location-based operations, so the same
        ''' exact-integer limit applies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/pulsar_LS__Set_Action", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Action(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Only two values are sent, and the string in slot 0 is returned unchanged.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Action", New Object() {oLoc, sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String)
            ' Forwards with Nothing as state.
            Me.pulsar_LS__Set_ActionAsync(oLoc, sCode, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS__Set_ActionOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_ActionOperationCompleted = AddressOf Me.Onpulsar_LS__Set_ActionOperationCompleted
            End If
            ' The callback delegate is stored once per instance and reused on later calls.
            Me.InvokeAsync("pulsar_LS__Set_Action", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_ActionOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_LS__Set_ActionOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_ActionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_ActionCompleted(Me, New pulsar_LS__Set_ActionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is a Long, which is sent as xs:long, so every 64-bit value goes through without
        ''' loss, unlike the Single used for oLoc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/pulsar_LS__Set_Tech", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Tech(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long) As String
            ' The array order sCode, sTech, lID sets the element order inside the wrapper.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long)
            ' Forwards with Nothing as state.
            Me.pulsar_LS__Set_TechAsync(sCode, sTech, lID, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.pulsar_LS__Set_TechOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_TechOperationCompleted = AddressOf Me.Onpulsar_LS__Set_TechOperationCompleted
            End If
            ' Sends the same three values as the blocking call.
            Me.InvokeAsync("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID}, Me.pulsar_LS__Set_TechOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_LS__Set_TechOperationCompleted(ByVal arg As Object)
            ' No handler means no notification of the assignment result.
            If (Not (Me.pulsar_LS__Set_TechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_TechCompleted(Me, New pulsar_LS__Set_TechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same shape as pulsar_LS__Set_Tech, with sQuote in place of sTech and lID again
        ''' sent as xs:long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/pulsar_LS__Set_Quote", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Quote(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long) As String
            ' The return value is read from slot 0 as a string, so Nothing is possible if the
            ' response gives no value.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the quote arguments with Nothing as the state object, which carries the same
        ''' overlap limit as the other short overloads.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long)
            Me.pulsar_LS__Set_QuoteAsync(sCode, sQuote, lID, Nothing)
        End Sub
        
    End Class
    
End Namespace
