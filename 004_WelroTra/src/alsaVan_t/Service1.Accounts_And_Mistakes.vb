' Wraps a set of remote SOAP operations under one XML namespace so that callers can run each one
' either blocking or in the background. Each operation follows the same shape. A synchronous
' function passes its arguments, in signature order, to the base class Invoke and casts slot 0 of
' the reply array. A short Async overload forwards to a longer one with a Nothing user state, and
' the longer one caches a completion callback and calls InvokeAsync. A private handler then turns
' the finished call's InvokeCompletedEventArgs into a typed event. The only shared state is the
' per-operation callback fields and the event backing fields, and operations with ByRef parameters
' read those values back from later slots of the reply array.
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
        
        ''' <summary>
        ''' Runs when a background acc_Load_Accounts call ends. The base class passes arg as an
        ''' InvokeCompletedEventArgs. Its Results, Error, Cancelled and UserState are copied into
        ''' the typed args, so a subscriber can see the reply, any fault, whether the call was
        ''' cancelled, and which call it was.
        ''' </summary>
        Private Sub Onacc_Load_AccountsOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached. Testing it first
            ' skips the cast and the allocation of the args object, because RaiseEvent would do
            ' nothing in that case anyway.
            If (Not (Me.acc_Load_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent acc_Load_AccountsCompleted(Me, New acc_Load_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/acc_Add_New_Accounts", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Add_New_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date) As String
            ' Invoke looks up the SOAP metadata for the operation by this method name, so the
            ' string must match the name of the method carrying the SoapDocumentMethod attribute.
            ' Values are serialized by position into the wrapped request element, so the array
            ' order must follow the parameter order.
            Dim results() As Object = Me.Invoke("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate})
            ' Slot 0 of the reply array holds the operation's return value. A SOAP fault or
            ' transport failure makes Invoke throw before this line, so the cast runs only on a
            ' reply that was received.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date)
            ' Passing Nothing as the user state leaves the completion event unable to tell this
            ' call apart from others started the same way. Use the longer overload when several
            ' calls may be outstanding at once or when a particular one may need cancelling.
            Me.acc_Add_New_AccountsAsync(sBox, sCode, oCom, sDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub acc_Add_New_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and kept in the field.
            ' Later calls reuse the same SendOrPostCallback instead of creating a new one each
            ' time.
            If (Me.acc_Add_New_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Add_New_AccountsOperationCompleted = AddressOf Me.Onacc_Add_New_AccountsOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background. The callback
            ' is posted through the synchronization context that was current when the call
            ' started, so a call begun on a UI thread raises its completed event back on that
            ' thread.
            Me.InvokeAsync("acc_Add_New_Accounts", New Object() {sBox, sCode, oCom, sDate}, Me.acc_Add_New_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler is reached only through the callback cached in acc_Add_New_AccountsAsync.
        ''' Any exception from the remote call arrives here in invokeArgs.Error instead of being
        ''' thrown to the caller.
        ''' </summary>
        Private Sub Onacc_Add_New_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Add_New_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw reply array is handed on unchanged. Slot 0 holds the string reply, and
                ' it is meaningful only when Error is Nothing and Cancelled is False.
                RaiseEvent acc_Add_New_AccountsCompleted(Me, New acc_Add_New_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/acc_Update_Accounts", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Update_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String) As String
            ' ID is sent last, after sDate, as in the signature. Moving it anywhere else in the
            ' array would put values into the wrong request elements.
            Dim results() As Object = Me.Invoke("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID})
            ' The string is returned exactly as the service sent it. This method does not
            ' interpret it, so any success or error convention is up to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String)
            ' This overload forwards with a Nothing user state, so the completion event carries no
            ' way to link it to this particular call.
            Me.acc_Update_AccountsAsync(sBox, sCode, oCom, sDate, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub acc_Update_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal sDate As Date, ByVal ID As String, ByVal userState As Object)
            ' The callback is cached on first use, as in the other operations. The same delegate
            ' then serves every acc_Update_Accounts call made on this instance.
            If (Me.acc_Update_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Update_AccountsOperationCompleted = AddressOf Me.Onacc_Update_AccountsOperationCompleted
            End If
            ' The argument array here must stay in step with the synchronous version at the top of
            ' this operation. Both send the same five values in the same order.
            Me.InvokeAsync("acc_Update_Accounts", New Object() {sBox, sCode, oCom, sDate, ID}, Me.acc_Update_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler forwards the finished update call to subscribers. It runs on the context
        ''' captured when the Async method was called.
        ''' </summary>
        Private Sub Onacc_Update_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Update_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If the call was cancelled, Cancelled is True and the Results array should not be
                ' read.
                RaiseEvent acc_Update_AccountsCompleted(Me, New acc_Update_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/acc_Delete_Accounts", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function acc_Delete_Accounts(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String) As String
            ' Unlike add and update, delete sends no date. It sends four values: sBox, sCode, oCom
            ' and ID, in that order.
            Dim results() As Object = Me.Invoke("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String)
            ' With a Nothing user state, concurrent deletes started through this overload cannot
            ' be told apart when they complete.
            Me.acc_Delete_AccountsAsync(sBox, sCode, oCom, ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub acc_Delete_AccountsAsync(ByVal sBox As String, ByVal sCode As String, ByVal oCom As Boolean, ByVal ID As String, ByVal userState As Object)
            ' The delegate is created once per instance and then reused for every delete started
            ' in the background.
            If (Me.acc_Delete_AccountsOperationCompleted Is Nothing) Then
                Me.acc_Delete_AccountsOperationCompleted = AddressOf Me.Onacc_Delete_AccountsOperationCompleted
            End If
            ' The element order in this array must be kept identical to the synchronous delete.
            Me.InvokeAsync("acc_Delete_Accounts", New Object() {sBox, sCode, oCom, ID}, Me.acc_Delete_AccountsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler is invoked by the base class once the background delete has finished or
        ''' failed.
        ''' </summary>
        Private Sub Onacc_Delete_AccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.acc_Delete_AccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through unchanged, so a subscriber
                ' must check Error before trusting the reply.
                RaiseEvent acc_Delete_AccountsCompleted(Me, New acc_Delete_AccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__Call_Mistakes_Update", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Update(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String) As String
            ' Three values are sent. iRef goes as a string, because its declared type here is
            ' String.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef})
            ' A fault from the service surfaces as an exception from Invoke, so reaching this line
            ' means a reply arrived.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String)
            ' This overload forwards with a Nothing user state.
            Me.per__Call_Mistakes_UpdateAsync(sBox, sCode, iRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iRef As String, ByVal userState As Object)
            ' The callback is cached on the first asynchronous call and reused afterwards.
            If (Me.per__Call_Mistakes_UpdateOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_UpdateOperationCompleted = AddressOf Me.Onper__Call_Mistakes_UpdateOperationCompleted
            End If
            ' The call returns immediately, and its outcome arrives later through the completed
            ' event.
            Me.InvokeAsync("per__Call_Mistakes_Update", New Object() {sBox, sCode, iRef}, Me.per__Call_Mistakes_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler raises the typed completed event for the background call to
        ''' per__Call_Mistakes_Update.
        ''' </summary>
        Private Sub Onper__Call_Mistakes_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Call_Mistakes_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array is passed through. Slot 0 is the string result when no error
                ' occurred.
                RaiseEvent per__Call_Mistakes_UpdateCompleted(Me, New per__Call_Mistakes_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__Call_Mistakes_Add", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Add(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String) As String
            ' dDate travels as a Date value and is written by the XML serializer as a date-time
            ' element. Its Kind setting therefore affects how the time is written.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String)
            ' Forwards with a Nothing user state.
            Me.per__Call_Mistakes_AddAsync(sBox, sCode, ss, dDate, Notes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal ss As String, ByVal dDate As Date, ByVal Notes As String, ByVal userState As Object)
            ' The callback is lazily cached, so only the first call creates the delegate.
            If (Me.per__Call_Mistakes_AddOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_AddOperationCompleted = AddressOf Me.Onper__Call_Mistakes_AddOperationCompleted
            End If
            ' The five values follow the same order as the synchronous add.
            Me.InvokeAsync("per__Call_Mistakes_Add", New Object() {sBox, sCode, ss, dDate, Notes}, Me.per__Call_Mistakes_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler runs when the background per__Call_Mistakes_Add call completes.
        ''' </summary>
        Private Sub Onper__Call_Mistakes_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Call_Mistakes_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any failure is delivered in Error rather than thrown, because no caller frame is
                ' waiting at this point.
                RaiseEvent per__Call_Mistakes_AddCompleted(Me, New per__Call_Mistakes_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__Call_Mistakes_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Call_Mistakes_Load(ByRef Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Er is ByRef, so its incoming value is sent in the request along with the date range.
            ' The service returns a fresh value for it in the reply.
            Dim results() As Object = Me.Invoke("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate})
            ' In the wrapped style, ByRef values follow the return value in the reply array, so
            ' slot 1 is the new Er. It overwrites the caller's variable before the main result is
            ' returned. If Invoke throws, Er keeps the value the caller passed.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' The asynchronous forms take Er by value, so the caller's variable is never updated.
            ' The returned Er is found only at slot 1 of Results in the completion args.
            Me.per__Call_Mistakes_LoadAsync(Er, sBox, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__Call_Mistakes_LoadAsync(ByVal Er As String, ByVal sBox As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' The callback is cached once and shared by all background loads on this instance.
            If (Me.per__Call_Mistakes_LoadOperationCompleted Is Nothing) Then
                Me.per__Call_Mistakes_LoadOperationCompleted = AddressOf Me.Onper__Call_Mistakes_LoadOperationCompleted
            End If
            ' Er goes first in the array, matching its position in the synchronous signature.
            Me.InvokeAsync("per__Call_Mistakes_Load", New Object() {Er, sBox, sCode, sDate, eDate}, Me.per__Call_Mistakes_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler completes the background per__Call_Mistakes_Load call.
        ''' </summary>
        Private Sub Onper__Call_Mistakes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Call_Mistakes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Both the string result and the returned Er stay inside the Results array handed
                ' to the typed args.
                RaiseEvent per__Call_Mistakes_LoadCompleted(Me, New per__Call_Mistakes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__extra_info_Update", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' This operation sends three strings and reads back only slot 0. None of its
            ' parameters is ByRef.
            Dim results() As Object = Me.Invoke("per__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with a Nothing user state.
            Me.per__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The delegate is built on first use and then kept for later calls.
            If (Me.per__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.per__extra_info_UpdateOperationCompleted = AddressOf Me.Onper__extra_info_UpdateOperationCompleted
            End If
            ' The argument order matches the synchronous per__extra_info_Update.
            Me.InvokeAsync("per__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.per__extra_info_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler runs when the background per__extra_info_Update call ends.
        ''' </summary>
        Private Sub Onper__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' It has the same pass-through of Results, Error, Cancelled and UserState as the
                ' other handlers.
                RaiseEvent per__extra_info_UpdateCompleted(Me, New per__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/lsd__extra_info_Update", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Sends the same three values as per__extra_info_Update but names a different SOAP
            ' operation. The name string and the action in the attribute must agree.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Update", New Object() {sBox, sCode, iPer})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with a Nothing user state.
            Me.lsd__extra_info_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The delegate is cached per instance.
            If (Me.lsd__extra_info_UpdateOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_UpdateOperationCompleted = AddressOf Me.Onlsd__extra_info_UpdateOperationCompleted
            End If
            ' Because the operation name string decides which remote call runs, a wrong string
            ' would target another operation or fail the lookup.
            Me.InvokeAsync("lsd__extra_info_Update", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler raises lsd__extra_info_UpdateCompleted when the background call finishes.
        ''' </summary>
        Private Sub Onlsd__extra_info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__extra_info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__extra_info_UpdateCompleted(Me, New lsd__extra_info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__extra_info_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Here sBox is ByRef, unlike the update operations. The value passed in is sent, and
            ' it is then replaced by the service's returned value.
            Dim results() As Object = Me.Invoke("per__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' For example, if the caller passes sBox "A" and the reply array is {"x", "B"}, the
            ' function returns "x" and the caller's sBox becomes "B".
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' sBox is ByVal in the asynchronous forms, so the returned sBox is available only as
            ' Results(1) in the completion args.
            Me.per__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Caches the callback for per__extra_info_Load on first use.
            If (Me.per__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.per__extra_info_LoadOperationCompleted = AddressOf Me.Onper__extra_info_LoadOperationCompleted
            End If
            ' The request carries the caller's sBox exactly as passed. Nothing is written back to
            ' the caller from this path.
            Me.InvokeAsync("per__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.per__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler delivers the background per__extra_info_Load result, including the returned
        ''' sBox inside Results.
        ''' </summary>
        Private Sub Onper__extra_info_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__extra_info_LoadCompleted(Me, New per__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/lsd__extra_info_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' This has the same request shape as per__extra_info_Load but names a different SOAP
            ' operation.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' Slot 1 replaces the caller's sBox in the same way. If the call throws, sBox is left
            ' untouched.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' The returned sBox reaches the subscriber only through Results(1) in the completion
            ' args.
            Me.lsd__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            If (Me.lsd__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_LoadOperationCompleted = AddressOf Me.Onlsd__extra_info_LoadOperationCompleted
            End If
            ' The callback and the user state are passed together, so the completed event can be
            ' matched back to this request.
            Me.InvokeAsync("lsd__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler raises lsd__extra_info_LoadCompleted with the raw reply array.
        ''' </summary>
        Private Sub Onlsd__extra_info_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__extra_info_LoadCompleted(Me, New lsd__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/per__adv_WU_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' This follows the ByRef pattern again: sBox goes out in the request and comes back in
            ' slot 1.
            Dim results() As Object = Me.Invoke("per__adv_WU_Load", New Object() {sBox, sCode, iPer})
            ' sBox is assigned before the return, so the caller sees the new sBox only when the
            ' call succeeds.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with a Nothing user state. The returned sBox will be in Results(1).
            Me.per__adv_WU_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The delegate is cached on the first background call.
            If (Me.per__adv_WU_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_WU_LoadOperationCompleted = AddressOf Me.Onper__adv_WU_LoadOperationCompleted
            End If
            Me.InvokeAsync("per__adv_WU_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler runs when per__adv_WU_Load finishes in the background.
        ''' </summary>
        Private Sub Onper__adv_WU_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__adv_WU_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__adv_WU_LoadCompleted(Me, New per__adv_WU_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/Email_Note", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Email_Note(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String) As Boolean
            ' The three strings are sent in the order sNote, sTitle, sWho. Swapping them would put
            ' the text into the wrong fields.
            Dim results() As Object = Me.Invoke("Email_Note", New Object() {sNote, sTitle, sWho})
            ' This is the only operation in this class whose reply is Boolean. Under VB conversion
            ' rules, CType of a Nothing slot yields False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String)
            ' Forwards with a Nothing user state.
            Me.Email_NoteAsync(sNote, sTitle, sWho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Email_NoteAsync(ByVal sNote As String, ByVal sTitle As String, ByVal sWho As String, ByVal userState As Object)
            ' The callback for Email_Note is built once and reused.
            If (Me.Email_NoteOperationCompleted Is Nothing) Then
                Me.Email_NoteOperationCompleted = AddressOf Me.OnEmail_NoteOperationCompleted
            End If
            ' The Boolean reply arrives later, in slot 0 of the completion Results.
            Me.InvokeAsync("Email_Note", New Object() {sNote, sTitle, sWho}, Me.Email_NoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler raises Email_NoteCompleted with the Boolean reply still boxed in Results.
        ''' </summary>
        Private Sub OnEmail_NoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Email_NoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Email_NoteCompleted(Me, New Email_NoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/run_me_bitch", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function run_me_bitch() As String
            ' New Object(-1) {} is a zero-length array, with an upper bound of -1. The operation
            ' takes no parameters, so the request element carries no child values.
            Dim results() As Object = Me.Invoke("run_me_bitch", New Object(-1) {})
            ' A successful call still returns an array, and slot 0 holds the string reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub run_me_bitchAsync()
            ' Forwards with a Nothing user state.
            Me.run_me_bitchAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub run_me_bitchAsync(ByVal userState As Object)
            ' The delegate is cached per instance.
            If (Me.run_me_bitchOperationCompleted Is Nothing) Then
                Me.run_me_bitchOperationCompleted = AddressOf Me.Onrun_me_bitchOperationCompleted
            End If
            ' The same empty argument array is used here, because the operation takes no
            ' parameters.
            Me.InvokeAsync("run_me_bitch", New Object(-1) {}, Me.run_me_bitchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler raises run_me_bitchCompleted when the background call ends.
        ''' </summary>
        Private Sub Onrun_me_bitchOperationCompleted(ByVal arg As Object)
            If (Not (Me.run_me_bitchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent run_me_bitchCompleted(Me, New run_me_bitchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/pulsar_account__Signup", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup() As String
            ' This takes no parameters, so it sends a zero-length argument array, the same as
            ' run_me_bitch.
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_account__SignupAsync()
            ' Forwards with a Nothing user state.
            Me.pulsar_account__SignupAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal userState As Object)
            ' The callback is built once, on the first background signup call.
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            ' Nothing is sent in the body apart from the operation element itself.
            Me.InvokeAsync("pulsar_account__Signup", New Object(-1) {}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler raises pulsar_account__SignupCompleted, passing the reply array and any
        ''' error through.
        ''' </summary>
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/pulsar_Get_Disputed", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_Get_Disputed(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' oLoc is a Single, and iMonth and iYear are Integers. They are boxed into the array
            ' and serialized by their runtime types, so oLoc 1.5 and iMonth 3 go out as a float
            ' element and an int element.
            Dim results() As Object = Me.Invoke("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear})
            ' The string reply is returned without any parsing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer)
            ' Forwards with a Nothing user state.
            Me.pulsar_Get_DisputedAsync(oLoc, iMonth, iYear, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pulsar_Get_DisputedAsync(ByVal oLoc As Single, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            ' As in the other operations, the callback is created once and stored.
            If (Me.pulsar_Get_DisputedOperationCompleted Is Nothing) Then
                Me.pulsar_Get_DisputedOperationCompleted = AddressOf Me.Onpulsar_Get_DisputedOperationCompleted
            End If
            ' The completion is routed through the cached pulsar_Get_DisputedOperationCompleted
            ' delegate, and userState travels with it so that the result can be matched to this
            ' request.
            Me.InvokeAsync("pulsar_Get_Disputed", New Object() {oLoc, iMonth, iYear}, Me.pulsar_Get_DisputedOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
