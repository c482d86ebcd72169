' Calls remote SOAP operations through the SoapHttpClientProtocol base class, and offers each one
' as a blocking function and a pair of event-based asynchronous subs. The blocking function packs
' its arguments into an object array in the order the service declares them, calls Invoke, and
' casts element 0 of the reply to the string it returns. Where a parameter is ByRef, element 1
' carries that parameter's new value back. The asynchronous subs cache a completion callback in a
' per-operation field and pass the same array to InvokeAsync; when the call ends, a private
' handler wraps the results, error, cancellation flag and user state in an operation-specific
' event-args object and raises the matching Completed event. The operation name string must match
' an attributed method of this class, because both Invoke and InvokeAsync look up the call's SOAP
' metadata by that name.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p

    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The callback delegate is built on first use and then kept in the field, so later
            ' calls on this proxy reuse one instance; the field is Nothing only until the first
            ' asynchronous call of this operation.
            If (Me.lsd__Load_Oth_DispOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_DispOperationCompleted = AddressOf Me.Onlsd__Load_Oth_DispOperationCompleted
            End If
            ' InvokeAsync returns at once. userState comes back unchanged in the Completed event's
            ' UserState, which is how a caller tells overlapping requests apart.
            Me.InvokeAsync("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_DispOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when the asynchronous call finishes; arg is the InvokeCompletedEventArgs the base
        ''' class built, holding either the reply array or the error.
        ''' </summary>
        Private Sub Onlsd__Load_Oth_DispOperationCompleted(ByVal arg As Object)
            ' lsd__Load_Oth_DispCompletedEvent is the delegate field VB keeps behind the event; it
            ' is Nothing while no handler is attached, and then the reply and any error are
            ' discarded.
            If (Not (Me.lsd__Load_Oth_DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array goes to the event args whole, along with Error and Cancelled, so
                ' a failed call reaches the handler through Error instead of being thrown here.
                RaiseEvent lsd__Load_Oth_DispCompleted(Me, New lsd__Load_Oth_DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Oth__Ship", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke blocks until the reply arrives, and a SOAP fault returned by the server is
            ' raised here as an exception. The array order (sBox, sCode, Loc_Id) must match the
            ' service's parameter order.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
            ' Element 0 is the operation's return value; if the reply holds Nothing there, the
            ' cast yields Nothing instead of failing.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with a Nothing user state, so every call made through this overload reports
            ' the same UserState.
            Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Same lazy, one-time creation of the completion delegate as for the other operations;
            ' each operation has its own field, so handlers never cross.
            If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
            End If
            ' The reply array reaches Onlsd__Save_Oth__ShipOperationCompleted, which runs only
            ' after the request has finished or failed.
            Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
        End Sub

        Private Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
            ' With no subscriber to lsd__Save_Oth__ShipCompleted, the result is dropped and no
            ' error is raised.
            If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged from the base class.
                RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Oth_Ship", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is sent as input and, because it is ByRef, replaced by the value the service
            ' sends back.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
            ' Element 1 is the returned value of the ByRef parameter. For example, a reply array
            ' {"X", "Y"} sets the caller's sBox to "Y" and makes the function return "X"; a
            ' Nothing in element 1 sets sBox to Nothing.
            sBox = CType(results(1), String)
            ' Read after element 1, but the order of these two casts does not matter, since both
            ' read the same finished array.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Here sBox is ByVal, so the caller's variable is never updated; the new value exists
            ' only in the reply array given to lsd__Load_Oth_ShipCompleted.
            Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The delegate is cached per operation, so this check creates it once per proxy
            ' instance.
            If (Me.lsd__Load_Oth_ShipOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_ShipOperationCompleted = AddressOf Me.Onlsd__Load_Oth_ShipOperationCompleted
            End If
            ' The same three values as the blocking call; the ByRef slot is still sent as input.
            Me.InvokeAsync("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_ShipOperationCompleted, userState)
        End Sub

        Private Sub Onlsd__Load_Oth_ShipOperationCompleted(ByVal arg As Object)
            ' Nothing here means no handler is attached, and the completed call is ignored.
            If (Not (Me.lsd__Load_Oth_ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results carried in the event args keep the same layout as in the blocking
                ' form: element 0 is the return value and element 1 is the updated sBox.
                RaiseEvent lsd__Load_Oth_ShipCompleted(Me, New lsd__Load_Oth_ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Parts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same ByRef layout as lsd__Load_Oth_Ship: the reply holds the return value first and
            ' the new sBox second.
            Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
            ' The caller's sBox is overwritten with element 1 on every successful call.
            sBox = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with a Nothing user state; the updated sBox is available only from the
            ' event's results.
            Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Lazily sets the completion callback the first time this operation runs
            ' asynchronously.
            If (Me.lsd__Load_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Load_PartsOperationCompleted = AddressOf Me.Onlsd__Load_PartsOperationCompleted
            End If
            ' Sends the request without blocking; completion is reported through
            ' Onlsd__Load_PartsOperationCompleted.
            Me.InvokeAsync("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_PartsOperationCompleted, userState)
        End Sub

        Private Sub Onlsd__Load_PartsOperationCompleted(ByVal arg As Object)
            ' Skips the wrap-and-raise step entirely when lsd__Load_PartsCompleted has no handler.
            If (Not (Me.lsd__Load_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error from a failed call is placed in the event args instead of being
                ' thrown.
                RaiseEvent lsd__Load_PartsCompleted(Me, New lsd__Load_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Parts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Every parameter here is ByVal, so only the return value is read from the reply.
            Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
            ' Element 0 only; there are no ByRef values to copy back.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with a Nothing user state.
            Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' One cached delegate per operation; after the first asynchronous call the field is
            ' never reset.
            If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
            End If
            ' The array order must match the blocking lsd__Save_Parts call, since both go to the
            ' same operation.
            Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
        End Sub

        Private Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
            ' No handler means the reply, and any failure, is silently dropped.
            If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is passed through as well, so a handler can tell a cancelled call from
                ' one that succeeded.
                RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/acc_Load_Accounts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function acc_Load_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean) As String
            ' The Boolean oNat is the third argument; the serializer writes it as a boolean value.
            Dim results() As Object = Me.Invoke("acc_Load_Accounts", New Object() {sBox, sCode, oNat})
            ' Element 0 of the reply is returned; this operation has no ByRef values.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean)
            ' Forwards with a Nothing user state.
            Me.acc_Load_AccountsAsync(sBox, sCode, oNat, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub acc_Load_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oNat As Boolean, ByVal userState As Object)
            ' Creates and caches the completion delegate on the first asynchronous call only.
            If (Me.acc_Load_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Load_AccountsOperationCompleted = AddressOf Me.Onacc_Load_AccountsOperationCompleted
            End If
            ' Returns immediately, and the reply is delivered through acc_Load_AccountsCompleted.
            Me.InvokeAsync("acc_Load_Accounts", New Object() {sBox, sCode, oNat}, Me.acc_Load_AccountsOperationCompleted, userState)
        End Sub

        Private Sub Onacc_Load_AccountsOperationCompleted(ByVal arg As Object)
            ' Nothing means no handler is attached, so the completion is ignored.
            If (Not (Me.acc_Load_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are all copied into the
                ' operation-specific args.
                RaiseEvent acc_Load_AccountsCompleted(Me, New acc_Load_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/acc_Add_New_Accounts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function acc_Add_New_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date) As String
            ' Four values in service order; the Date sDate is serialized by the XML serializer
            ' together with the other arguments.
            Dim results() As Object = Me.Invoke("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date)
            ' Forwards with a Nothing user state.
            Me.acc_Add_New_AccountsAsync(sBox, sCode, oCom, sDate, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal userState As Object)
            ' Same lazy callback set-up; the field keeps the delegate for later calls.
            If (Me.acc_Add_New_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Add_New_AccountsOperationCompleted = AddressOf Me.Onacc_Add_New_AccountsOperationCompleted
            End If
            ' The argument order must match the blocking acc_Add_New_Accounts call.
            Me.InvokeAsync("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate}, Me.acc_Add_New_AccountsOperationCompleted, userState)
        End Sub

        Private Sub Onacc_Add_New_AccountsOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing until a handler subscribes, and the reply is
            ' dropped without one.
            If (Not (Me.acc_Add_New_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Add_New_AccountsCompleted(Me, New acc_Add_New_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/acc_Update_Accounts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function acc_Update_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String) As String
            ' Five values, with ID last; putting it elsewhere would send each value under the
            ' wrong parameter position.
            Dim results() As Object = Me.Invoke("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID})
            ' Only the return value is read, because every parameter is ByVal.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String)
            ' Forwards with a Nothing user state.
            Me.acc_Update_AccountsAsync(sBox, sCode, oCom, sDate, ID, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String, ByVal userState As Object)
            ' Builds the completion callback once and reuses it afterward.
            If (Me.acc_Update_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Update_AccountsOperationCompleted = AddressOf Me.Onacc_Update_AccountsOperationCompleted
            End If
            ' Nonblocking; the outcome arrives through Onacc_Update_AccountsOperationCompleted.
            Me.InvokeAsync("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID}, Me.acc_Update_AccountsOperationCompleted, userState)
        End Sub

        Private Sub Onacc_Update_AccountsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, nothing further happens when the call completes.
            If (Not (Me.acc_Update_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Update_AccountsCompleted(Me, New acc_Update_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/acc_Delete_Accounts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function acc_Delete_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String) As String
            ' Here ID is the fourth value, after oCom, and there is no date argument, unlike
            ' acc_Update_Accounts.
            Dim results() As Object = Me.Invoke("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String)
            ' Forwards with a Nothing user state.
            Me.acc_Delete_AccountsAsync(sBox, sCode, oCom, ID, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.acc_Delete_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Delete_AccountsOperationCompleted = AddressOf Me.Onacc_Delete_AccountsOperationCompleted
            End If
            ' Errors from this call reach the caller only through the Completed event's Error,
            ' never as an exception from this sub.
            Me.InvokeAsync("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID}, Me.acc_Delete_AccountsOperationCompleted, userState)
        End Sub

        Private Sub Onacc_Delete_AccountsOperationCompleted(ByVal arg As Object)
            ' The completion is dropped when acc_Delete_AccountsCompleted has no handler.
            If (Not (Me.acc_Delete_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Delete_AccountsCompleted(Me, New acc_Delete_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per__Call_Mistakes_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__Call_Mistakes_Update(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String) As String
            ' Three ByVal values; the reply's element 0 is the only value read.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String)
            ' Forwards with a Nothing user state.
            Me.per__Call_Mistakes_UpdateAsync(sBox, sCode, iRef, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String, ByVal userState As Object)
            ' One-time creation of the completion delegate for this operation.
            If (Me.per__Call_Mistakes_UpdateOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_UpdateOperationCompleted = AddressOf Me.Onper__Call_Mistakes_UpdateOperationCompleted
            End If
            ' The same argument order as the blocking per__Call_Mistakes_Update.
            Me.InvokeAsync("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef}, Me.per__Call_Mistakes_UpdateOperationCompleted, userState)
        End Sub

        Private Sub Onper__Call_Mistakes_UpdateOperationCompleted(ByVal arg As Object)
            ' Ignores the completion when no handler is attached.
            If (Not (Me.per__Call_Mistakes_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Call_Mistakes_UpdateCompleted(Me, New per__Call_Mistakes_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per__Call_Mistakes_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__Call_Mistakes_Add(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String) As String
            ' The two strings and the Date go in the order ss, dDate, Notes, after sBox and sCode.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String)
            ' Forwards with a Nothing user state.
            Me.per__Call_Mistakes_AddAsync(sBox, sCode, ss, dDate, Notes, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String, ByVal userState As Object)
            ' Creates the completion callback once per proxy instance.
            If (Me.per__Call_Mistakes_AddOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_AddOperationCompleted = AddressOf Me.Onper__Call_Mistakes_AddOperationCompleted
            End If
            ' Returns at once; the reply arrives through per__Call_Mistakes_AddCompleted.
            Me.InvokeAsync("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes}, Me.per__Call_Mistakes_AddOperationCompleted, userState)
        End Sub

        Private Sub Onper__Call_Mistakes_AddOperationCompleted(ByVal arg As Object)
            ' Nothing here means the reply is discarded.
            If (Not (Me.per__Call_Mistakes_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Call_Mistakes_AddCompleted(Me, New per__Call_Mistakes_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per__Call_Mistakes_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__Call_Mistakes_Load(ByRef Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er is the first parameter and is ByRef, so its current value is sent and then
            ' replaced by the value the service returns.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate})
            ' Element 1 holds the returned Er; for example, a reply {"R", "E"} sets Er to "E" and
            ' returns "R".
            Er = CType(results(1), String)
            ' The main result is still element 0, even though the ByRef parameter comes first in
            ' the argument list.
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Er is ByVal here, so its returned value appears only in the results handed to
            ' per__Call_Mistakes_LoadCompleted.
            Me.per__Call_Mistakes_LoadAsync(Er, sBox, sCode, sDate, eDate, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' Same lazy caching of the completion callback.
            If (Me.per__Call_Mistakes_LoadOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_LoadOperationCompleted = AddressOf Me.Onper__Call_Mistakes_LoadOperationCompleted
            End If
            ' The five values must keep the order Er, sBox, sCode, sDate, eDate to match the
            ' blocking call.
            Me.InvokeAsync("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate}, Me.per__Call_Mistakes_LoadOperationCompleted, userState)
        End Sub

        Private Sub Onper__Call_Mistakes_LoadOperationCompleted(ByVal arg As Object)
            ' Nothing means no handler is attached, and the completion is ignored.
            If (Not (Me.per__Call_Mistakes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results in the args keep element 0 as the return value and element 1 as the
                ' returned Er.
                RaiseEvent per__Call_Mistakes_LoadCompleted(Me, New per__Call_Mistakes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per__extra_info_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Three ByVal values, so only element 0 is read from the reply.
            Dim results() As Object = Me.Invoke("per__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with a Nothing user state.
            Me.per__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Builds the delegate on first use and keeps it in the field.
            If (Me.per__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.per__extra_info_UpdateOperationCompleted = AddressOf Me.Onper__extra_info_UpdateOperationCompleted
            End If
            ' The result is delivered through Onper__extra_info_UpdateOperationCompleted.
            Me.InvokeAsync("per__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.per__extra_info_UpdateOperationCompleted, userState)
        End Sub

        Private Sub Onper__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            ' The completion is dropped when per__extra_info_UpdateCompleted has no handler.
            If (Not (Me.per__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__extra_info_UpdateCompleted(Me, New per__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__extra_info_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function lsd__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Same shape as per__extra_info_Update, but sent as a separately named operation; the
            ' name string decides which one is called.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with a Nothing user state.
            Me.lsd__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Caches the completion delegate on the first asynchronous call.
            If (Me.lsd__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_UpdateOperationCompleted = AddressOf Me.Onlsd__extra_info_UpdateOperationCompleted
            End If
            ' The argument order matches the blocking lsd__extra_info_Update.
            Me.InvokeAsync("lsd__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_UpdateOperationCompleted, userState)
        End Sub

        Private Sub Onlsd__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no handler is attached.
            If (Not (Me.lsd__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__extra_info_UpdateCompleted(Me, New lsd__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per__extra_info_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function per__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' sBox is ByRef, so the service's reply replaces the caller's value.
            Dim results() As Object = Me.Invoke("per__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' Element 1 is the returned sBox and element 0 the function result, the same layout as
            ' the other Load operations with a ByRef parameter.
            sBox = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' sBox is ByVal here, so the new value comes back only through the event's results.
            Me.per__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Creates the completion delegate only once.
            If (Me.per__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.per__extra_info_LoadOperationCompleted = AddressOf Me.Onper__extra_info_LoadOperationCompleted
            End If
            ' Sends the current sBox as input, just as the blocking form does.
            Me.InvokeAsync("per__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.per__extra_info_LoadOperationCompleted, userState)
        End Sub

        Private Sub Onper__extra_info_LoadOperationCompleted(ByVal arg As Object)
            ' Nothing means no handler is attached, so the reply is ignored.
            If (Not (Me.per__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the complete reply array, which includes the updated sBox, on to the
                ' handler.
                RaiseEvent per__extra_info_LoadCompleted(Me, New per__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class
End Namespace
