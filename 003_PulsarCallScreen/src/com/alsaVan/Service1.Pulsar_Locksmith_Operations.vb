' Client-side SOAP proxy calls for a remote web service, where each remote operation gets a
' blocking function and two asynchronous overloads that report back through an event. The blocking
' function packs its arguments into an Object array, passes it to the inherited Invoke, and casts
' the first slot of the returned array to the result type. The async path creates a callback
' delegate on first use, stores it in a per-operation field and starts InvokeAsync with it. The
' private completion handler then wraps the library's InvokeCompletedEventArgs in an
' operation-specific event-args object and raises the matching Completed event. Those delegate
' fields and events belong to the instance, so concurrent async calls of one operation all report
' through the same event and can be told apart only by their userState.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan

    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Every web method carries a SoapDocumentMethodAttribute. Its first argument is the
        ''' SOATorbeRia header, and RequestNamespace and ResponseNamespace set the XML namespace of
        ''' the body. Literal with Wrapped puts the parameters as child elements of a wrapper
        ''' element named after the method, in the order of the Object array passed to Invoke. The
        ''' server matches on these strings, so they must stay exactly as they are.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/acc_Delete_Accounts", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function acc_Delete_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String) As String
            ' The array order is the wire order, because the serializer maps each slot to the
            ' parameter in the same position. So sBox, sCode, oCom and ID become four child
            ' elements in that order, with the Boolean written as true or false. Invoke blocks the
            ' calling thread until the response arrives and throws, for example a SoapException,
            ' when the server returns a fault, so callers of this function must handle exceptions
            ' themselves.
            Dim results() As Object = Me.Invoke("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID})
            ' results(0) holds the deserialized return element, and CType on a Nothing slot yields
            ' Nothing for a String result, so callers should allow for a missing value.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This short overload passes Nothing as userState, so its completion cannot be told apart
        ''' from other pending calls of the same operation.
        ''' </summary>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String)
            Me.acc_Delete_AccountsAsync(sBox, sCode, oCom, ID, Nothing)
        End Sub

        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String, ByVal userState As Object)
            ' The delegate is created only on the first async call and then kept in the field, so
            ' later calls reuse one SendOrPostCallback instead of allocating a new one each time.
            If (Me.acc_Delete_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Delete_AccountsOperationCompleted = AddressOf Me.Onacc_Delete_AccountsOperationCompleted
            End If
            ' This returns at once. The library captures the caller's synchronization context, so
            ' the completion handler below runs on that context, which is the UI thread when the
            ' call starts from a form. A non-Nothing userState identifies the call for CancelAsync
            ' and must not be reused while that call is still pending.
            Me.InvokeAsync("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID}, Me.acc_Delete_AccountsOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' This is the callback handed to InvokeAsync, and the library passes it an
        ''' InvokeCompletedEventArgs, which is why the unchecked conversion below is expected to
        ''' succeed.
        ''' </summary>
        Private Sub Onacc_Delete_AccountsOperationCompleted(ByVal arg As Object)
            ' acc_Delete_AccountsCompletedEvent is the hidden backing field that VB creates for
            ' the event. When nobody has subscribed it is Nothing, and the outcome, including any
            ' error or cancellation, is dropped without notice.
            If (Not (Me.acc_Delete_AccountsCompletedEvent) Is Nothing) Then
                ' CType is used rather than TryCast, so any other argument type would throw
                ' InvalidCastException here, on the callback's context rather than in the code
                ' that started the call.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation's own
                ' event-args type, where a subscriber reads the typed return value. On failure
                ' Error is set instead of an exception being thrown, so handlers must check it
                ' before reading the result.
                RaiseEvent acc_Delete_AccountsCompleted(Me, New acc_Delete_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/per__Call_Mistakes_Update", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__Call_Mistakes_Update(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String) As String
            ' All three arguments are Strings and go as sBox, sCode, iRef. The result is again
            ' read only from slot 0.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This forwards with userState Nothing, exactly like the acc_Delete_Accounts short
        ''' overload.
        ''' </summary>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String)
            Me.per__Call_Mistakes_UpdateAsync(sBox, sCode, iRef, Nothing)
        End Sub

        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String, ByVal userState As Object)
            If (Me.per__Call_Mistakes_UpdateOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_UpdateOperationCompleted = AddressOf Me.Onper__Call_Mistakes_UpdateOperationCompleted
            End If
            ' The per__Call_Mistakes_Update delegate field is separate from every other
            ' operation's field, so its completions reach only per__Call_Mistakes_UpdateCompleted.
            Me.InvokeAsync("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef}, Me.per__Call_Mistakes_UpdateOperationCompleted, userState)
        End Sub

        Private Sub Onper__Call_Mistakes_UpdateOperationCompleted(ByVal arg As Object)
            ' If there are no subscribers, the completed update is silently ignored, as with the
            ' other operations.
            If (Not (Me.per__Call_Mistakes_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Call_Mistakes_UpdateCompleted(Me, New per__Call_Mistakes_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/per__Call_Mistakes_Add", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__Call_Mistakes_Add(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String) As String
            ' dDate is a Date, which the serializer writes as an xs:dateTime. Its Kind (Local, Utc
            ' or Unspecified) decides whether an offset is written, so the server can see a
            ' different clock time if the Kind is not set on purpose.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String)
            Me.per__Call_Mistakes_AddAsync(sBox, sCode, ss, dDate, Notes, Nothing)
        End Sub

        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String, ByVal userState As Object)
            If (Me.per__Call_Mistakes_AddOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_AddOperationCompleted = AddressOf Me.Onper__Call_Mistakes_AddOperationCompleted
            End If
            ' The five values go in the order sBox, sCode, ss, dDate, Notes. Date is a value type
            ' and cannot be Nothing, so an unset Date is sent as DateTime.MinValue rather than
            ' left out.
            Me.InvokeAsync("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes}, Me.per__Call_Mistakes_AddOperationCompleted, userState)
        End Sub

        Private Sub Onper__Call_Mistakes_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Call_Mistakes_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The subscriber receives the String result through
                ' per__Call_Mistakes_AddCompletedEventArgs, built from the same four
                ' InvokeCompletedEventArgs members as the other handlers.
                RaiseEvent per__Call_Mistakes_AddCompleted(Me, New per__Call_Mistakes_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/per__Call_Mistakes_Load", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__Call_Mistakes_Load(ByRef Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er is declared ByRef, so its current value is sent as the first child element, and
            ' the response carries a value back for it as well as the return value.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate})
            ' When a method has ByRef parameters, the response array holds the return value at
            ' index 0 and then each ByRef value in order, so Er sits at index 1. For example, if
            ' the server answers with result "R" and Er "E", results is {"R", "E"}: Er becomes "E"
            ' and "R" is returned. Er is overwritten on every successful call, whatever the caller
            ' put in it.
            Er = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The async overloads take Er by value. The value is still sent, but the caller's variable
        ''' is never updated, and the server's Er arrives only inside the results array handed to
        ''' the completed event args.
        ''' </summary>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.per__Call_Mistakes_LoadAsync(Er, sBox, sCode, sDate, eDate, Nothing)
        End Sub

        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.per__Call_Mistakes_LoadOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_LoadOperationCompleted = AddressOf Me.Onper__Call_Mistakes_LoadOperationCompleted
            End If
            ' sDate and eDate follow Er in that order. Both are Date, so swapping them in the
            ' array would compile and silently swap them on the wire.
            Me.InvokeAsync("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate}, Me.per__Call_Mistakes_LoadOperationCompleted, userState)
        End Sub

        Private Sub Onper__Call_Mistakes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Call_Mistakes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results here has two slots, the return value and then Er, unlike the
                ' single-slot results of the other operations in this file.
                RaiseEvent per__Call_Mistakes_LoadCompleted(Me, New per__Call_Mistakes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/per__extra_info_Update", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' This has the same three-String shape as per__Call_Mistakes_Update, with iPer in the
            ' third slot.
            Dim results() As Object = Me.Invoke("per__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub

        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.per__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.per__extra_info_UpdateOperationCompleted = AddressOf Me.Onper__extra_info_UpdateOperationCompleted
            End If
            ' This uses its own lazily created delegate field, so starting it does not disturb a
            ' pending per__Call_Mistakes_Update call.
            Me.InvokeAsync("per__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.per__extra_info_UpdateOperationCompleted, userState)
        End Sub

        Private Sub Onper__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__extra_info_UpdateCompleted(Me, New per__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/Email_Note", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Email_Note(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' sNote, sTitle and sWho are sent as three string elements in that order. The result
            ' type differs from the String-returning operations above.
            Dim results() As Object = Me.Invoke("Email_Note", New Object() {sNote, sTitle, sWho})
            ' The Boolean comes from results(0), and a Nothing slot would convert to False, so a
            ' False result alone does not show whether the server ran the operation or declined
            ' it.
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String)
            Me.Email_NoteAsync(sNote, sTitle, sWho, Nothing)
        End Sub

        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Email_NoteOperationCompleted Is Nothing) Then
                Me.Email_NoteOperationCompleted = AddressOf Me.OnEmail_NoteOperationCompleted
            End If
            ' The async form follows the same pattern, with the Boolean delivered through
            ' Email_NoteCompletedEventArgs instead of a return value.
            Me.InvokeAsync("Email_Note", New Object() {sNote, sTitle, sWho}, Me.Email_NoteOperationCompleted, userState)
        End Sub

        Private Sub OnEmail_NoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Email_NoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers should check Error and Cancelled before reading the Boolean, since a
                ' failed call still raises this event.
                RaiseEvent Email_NoteCompleted(Me, New Email_NoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/run_me_bitch", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function run_me_bitch() As String
            ' New Object(-1) {} is an array whose upper bound is -1, meaning zero elements, so the
            ' request body is just the empty wrapper element. The String result still comes back
            ' in results(0).
            Dim results() As Object = Me.Invoke("run_me_bitch", New Object(-1) {})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub run_me_bitchAsync()
            Me.run_me_bitchAsync(Nothing)
        End Sub

        Public Overloads Sub run_me_bitchAsync(ByVal userState As Object)
            If (Me.run_me_bitchOperationCompleted Is Nothing) Then
                Me.run_me_bitchOperationCompleted = AddressOf Me.Onrun_me_bitchOperationCompleted
            End If
            ' This uses the same zero-length argument array as the blocking call, so both paths
            ' send an identical request.
            Me.InvokeAsync("run_me_bitch", New Object(-1) {}, Me.run_me_bitchOperationCompleted, userState)
        End Sub

        Private Sub Onrun_me_bitchOperationCompleted(ByVal arg As Object)
            If (Not (Me.run_me_bitchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no arguments and no userState, the only information this event carries is
                ' the result, an error or a cancellation.
                RaiseEvent run_me_bitchCompleted(Me, New run_me_bitchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/pulsar_account__Signup", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pulsar_account__Signup() As String
            ' This operation also takes no parameters: a zero-length argument array and a String
            ' result taken from results(0).
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object(-1) {})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub pulsar_account__SignupAsync()
            Me.pulsar_account__SignupAsync(Nothing)
        End Sub

        Public Overloads Sub pulsar_account__SignupAsync(ByVal userState As Object)
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            ' This reuses one stored delegate per instance, like every other async operation in
            ' this file.
            Me.InvokeAsync("pulsar_account__Signup", New Object(-1) {}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub

        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/pulsar__Special_Accounts_Assign", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pulsar__Special_Accounts_Assign(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String) As Boolean
            ' The order here is sCode then sBox, the reverse of most other operations. The array
            ' must follow this method's own signature, and because both are String, a caller that
            ' swaps the two arguments sends each value under the other element name with no
            ' compile-time error.
            Dim results() As Object = Me.Invoke("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs})
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String)
            Me.pulsar__Special_Accounts_AssignAsync(sCode, sBox, sLocs, Nothing)
        End Sub

        Public Overloads Sub pulsar__Special_Accounts_AssignAsync(ByVal sCode As String, ByVal sBox As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.pulsar__Special_Accounts_AssignOperationCompleted Is Nothing) Then
                Me.pulsar__Special_Accounts_AssignOperationCompleted = AddressOf Me.Onpulsar__Special_Accounts_AssignOperationCompleted
            End If
            ' The async array keeps the same sCode, sBox, sLocs order as the blocking call, and it
            ' has to, because both paths are described by the same method metadata.
            Me.InvokeAsync("pulsar__Special_Accounts_Assign", New Object() {sCode, sBox, sLocs}, Me.pulsar__Special_Accounts_AssignOperationCompleted, userState)
        End Sub

        Private Sub Onpulsar__Special_Accounts_AssignOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar__Special_Accounts_AssignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar__Special_Accounts_AssignCompleted(Me, New pulsar__Special_Accounts_AssignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/pulsar_Get_Disputed", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pulsar_Get_Disputed(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' oLoc is a Single and is serialized as xs:float, so whole numbers above 16777216
            ' (2^24) may lose precision: 16777217 is sent as 16777216. iMonth and iYear travel as
            ' xs:int, and nothing here checks their range, so a month of 13 is sent as it is.
            Dim results() As Object = Me.Invoke("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.pulsar_Get_DisputedAsync(oLoc, iMonth, iYear, Nothing)
        End Sub

        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.pulsar_Get_DisputedOperationCompleted Is Nothing) Then
                Me.pulsar_Get_DisputedOperationCompleted = AddressOf Me.Onpulsar_Get_DisputedOperationCompleted
            End If
            ' This sends the same three values in the same order as the blocking call, with
            ' userState passed through for the completed event.
            Me.InvokeAsync("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear}, Me.pulsar_Get_DisputedOperationCompleted, userState)
        End Sub

        Private Sub Onpulsar_Get_DisputedOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_Get_DisputedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_Get_DisputedCompleted(Me, New pulsar_Get_DisputedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/pulsar_LS_Scheduled_New", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pulsar_LS_Scheduled_New(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date) As Boolean
            ' The four values go as oLoc, sCode, sData, oScheduled. The Single and Date carry the
            ' precision and Kind caveats described for pulsar_Get_Disputed and
            ' per__Call_Mistakes_Add, and the Boolean result converts Nothing to False.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled})
            Return CType(results(0), Boolean)
        End Function

        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date)
            Me.pulsar_LS_Scheduled_NewAsync(oLoc, sCode, sData, oScheduled, Nothing)
        End Sub

        Public Overloads Sub pulsar_LS_Scheduled_NewAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal sData As String, ByVal oScheduled As Date, ByVal userState As Object)
            If (Me.pulsar_LS_Scheduled_NewOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_NewOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_NewOperationCompleted
            End If
            ' Only the completion of this operation reaches pulsar_LS_Scheduled_NewCompleted,
            ' because its delegate field is its own.
            Me.InvokeAsync("pulsar_LS_Scheduled_New", New Object() {oLoc, sCode, sData, oScheduled}, Me.pulsar_LS_Scheduled_NewOperationCompleted, userState)
        End Sub

        Private Sub Onpulsar_LS_Scheduled_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS_Scheduled_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS_Scheduled_NewCompleted(Me, New pulsar_LS_Scheduled_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/pulsar_LS__Set_Action", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pulsar_LS__Set_Action(ByVal oLoc As Single, ByVal sCode As String) As String
            ' This takes just two values, with oLoc first as an xs:float, and returns a String
            ' from results(0).
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Action", New Object() {oLoc, sCode})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS__Set_ActionAsync(oLoc, sCode, Nothing)
        End Sub

        Public Overloads Sub pulsar_LS__Set_ActionAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS__Set_ActionOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_ActionOperationCompleted = AddressOf Me.Onpulsar_LS__Set_ActionOperationCompleted
            End If
            ' This uses the same two-slot array as the blocking call.
            Me.InvokeAsync("pulsar_LS__Set_Action", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_ActionOperationCompleted, userState)
        End Sub

        Private Sub Onpulsar_LS__Set_ActionOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_ActionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_ActionCompleted(Me, New pulsar_LS__Set_ActionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/pulsar_LS__Set_Tech", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pulsar_LS__Set_Tech(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long) As String
            ' lID is a Long and goes as xs:long, so the full 64-bit range reaches the server.
            ' sCode comes first here, matching pulsar_LS__Set_Quote but not the oLoc-first LS
            ' operations.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long)
            Me.pulsar_LS__Set_TechAsync(sCode, sTech, lID, Nothing)
        End Sub

        Public Overloads Sub pulsar_LS__Set_TechAsync(ByVal sCode As String, ByVal sTech As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.pulsar_LS__Set_TechOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_TechOperationCompleted = AddressOf Me.Onpulsar_LS__Set_TechOperationCompleted
            End If
            ' The array keeps the sCode, sTech, lID order from the signature. A mix-up between
            ' sCode and sTech would not be caught, since both are String.
            Me.InvokeAsync("pulsar_LS__Set_Tech", New Object() {sCode, sTech, lID}, Me.pulsar_LS__Set_TechOperationCompleted, userState)
        End Sub

        Private Sub Onpulsar_LS__Set_TechOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS__Set_TechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result reaches subscribers through
                ' pulsar_LS__Set_TechCompletedEventArgs, together with Error, Cancelled and
                ' UserState.
                RaiseEvent pulsar_LS__Set_TechCompleted(Me, New pulsar_LS__Set_TechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://soap.vendor.example/pserv/pulsar_LS__Set_Quote", RequestNamespace:="http://soap.vendor.example/pserv/", ResponseNamespace:="http://soap.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function pulsar_LS__Set_Quote(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long) As String
            ' This has the same shape as pulsar_LS__Set_Tech, with sQuote in the middle slot and a
            ' Long identifier last.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This forwards to the userState overload with Nothing, so the call cannot be singled out
        ''' by CancelAsync.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long)
            Me.pulsar_LS__Set_QuoteAsync(sCode, sQuote, lID, Nothing)
        End Sub

    End Class

End Namespace
