' Client-side SOAP calls for a set of programming and pricing-profile operations; most come as a
' blocking function plus two asynchronous overloads that report back through events. A blocking
' call packs its arguments into an object array in parameter order, sends it through Invoke under
' the operation name, and casts element 0 of the reply to the declared return type, copying any
' ByRef argument back from element 1. An asynchronous call binds one completion delegate per
' operation on first use and hands it to InvokeAsync with the caller's userState. The bound
' handler then raises the matching Completed event only when something is subscribed. The
' event-argument classes at the end keep the raw reply array and unpack it on demand, throwing
' instead of returning data when the call failed or was cancelled.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Private Sub Ontimes_Prog_Machines_HeadersOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached. VB keeps each event's handlers
            ' in a hidden field named after the event plus "Event", and that field is Nothing with
            ' no subscriber, so the reply is then dropped without being read.
            If (Not (Me.times_Prog_Machines_HeadersCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes its callback an InvokeCompletedEventArgs boxed as Object, so
                ' this cast holds for calls started through InvokeAsync. The reply is not unpacked
                ' here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a failed or
                ' cancelled call still raises the event, and the subscriber must check Error or
                ' Cancelled before reading any result.
                RaiseEvent times_Prog_Machines_HeadersCompleted(Me, New times_Prog_Machines_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Prog_Machines_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Prog_Machines_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' Invoke looks up the SOAP mapping by this name, so the string must stay equal to the
            ' name of the method carrying the SoapDocumentMethod attribute. The array must follow
            ' the parameter order, because the values are matched to parameters by position when
            ' the wrapped request is written.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach})
            ' Element 0 of the reply is the operation's return value. A Nothing element stays
            ' Nothing after the cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            ' With Nothing as userState, the Completed event carries Nothing in UserState, so
            ' handlers cannot tell concurrent calls of this operation apart by it.
            Me.times_Prog_Machines_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards, so every outstanding
            ' call of this operation completes through the same handler.
            If (Me.times_Prog_Machines_LoadOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_LoadOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply arrives later at the delegate above, wrapped
            ' in InvokeCompletedEventArgs, with userState echoed back so a handler can match it to
            ' this request.
            Me.InvokeAsync("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Prog_Machines_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for times_Prog_Machines_Load. It turns the framework's callback
        ''' argument into the public times_Prog_Machines_LoadCompleted event.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_LoadOperationCompleted(ByVal arg As Object)
            ' With no subscriber to times_Prog_Machines_LoadCompleted, a finished call has no
            ' visible effect.
            If (Not (Me.times_Prog_Machines_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' An exception from the call reaches the subscriber through Error in these args
                ' rather than being thrown on this path.
                RaiseEvent times_Prog_Machines_LoadCompleted(Me, New times_Prog_Machines_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Only sCode and sCodeID are sent, in that order; this operation has no sMach
            ' argument.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Headers", New Object() {sCode, sCodeID})
            ' The String reply is returned as is, with no parsing or checking here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            ' This convenience overload forwards with Nothing as userState.
            Me.times_Tran_Programming_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' This uses the same one-time binding as the other operations; the field keeps its
            ' delegate for the life of the instance.
            If (Me.times_Tran_Programming_HeadersOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_HeadersOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_HeadersOperationCompleted
            End If
            ' The two-element array must keep the same order as the blocking
            ' times_Tran_Programming_Headers call, since both go through the same operation
            ' mapping.
            Me.InvokeAsync("times_Tran_Programming_Headers", New Object() {sCode, sCodeID}, Me.times_Tran_Programming_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_HeadersOperationCompleted(ByVal arg As Object)
            ' The check reads the hidden event field directly, so handlers added or removed while
            ' a call is in flight decide whether this completion is reported.
            If (Not (Me.times_Tran_Programming_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event name, the event-args type and the operation string all share the
                ' times_Tran_Programming_Headers stem. Renaming one without the others breaks the
                ' build or the call lookup.
                RaiseEvent times_Tran_Programming_HeadersCompleted(Me, New times_Tran_Programming_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' sMach is the third value sent; sCode and sCodeID lead, as in every operation in this
            ' class.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            ' This forwards to the four-argument overload with Nothing as userState.
            Me.times_Tran_Programming_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            ' The delegate field is checked for Nothing on each call, and the assignment runs only
            ' the first time.
            If (Me.times_Tran_Programming_LoadOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_LoadOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_LoadOperationCompleted
            End If
            ' Same arguments and order as the blocking times_Tran_Programming_Load, with the
            ' completion delegate and userState added.
            Me.InvokeAsync("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Tran_Programming_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_LoadOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to times_Tran_Programming_LoadCompleted, the reply and any
            ' error are discarded.
            If (Not (Me.times_Tran_Programming_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full results array is passed on, so the subscriber reads the returned String
                ' from its own event args.
                RaiseEvent times_Tran_Programming_LoadCompleted(Me, New times_Tran_Programming_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String) As String
            ' Four values are sent in the declared order sCode, sCodeID, sTitle, sData. Swapping
            ' sTitle and sData here would send each under the other's element.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData})
            ' Element 0 is the String the service returns for this update.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String)
            ' This forwards all four values unchanged and adds Nothing as userState.
            Me.times_Tran_Programming_UpdateAsync(sCode, sCodeID, sTitle, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_UpdateOperationCompleted Is Nothing) Then
                ' The delegate binds Ontimes_Tran_Programming_UpdateOperationCompleted, which is
                ' the only route from this operation's async replies to its Completed event.
                Me.times_Tran_Programming_UpdateOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_UpdateOperationCompleted
            End If
            ' The async request carries the same four values in the same order as the blocking
            ' form.
            Me.InvokeAsync("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData}, Me.times_Tran_Programming_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_UpdateOperationCompleted(ByVal arg As Object)
            ' Only runs the conversion when times_Tran_Programming_UpdateCompleted has at least
            ' one handler.
            If (Not (Me.times_Tran_Programming_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is the object given to the five-argument overload, or Nothing when the
                ' four-argument one was used.
                RaiseEvent times_Tran_Programming_UpdateCompleted(Me, New times_Tran_Programming_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' sData is sent third. This operation has no sTitle argument, unlike the update call.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData})
            ' The reply's first element is converted to Boolean. A Nothing element yields False
            ' through CType, and a value of another type fails here at run time.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            ' This forwards to the overload with userState, passing Nothing.
            Me.times_Tran_Programming_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            ' The handler delegate is created once per instance and then reused.
            If (Me.times_Tran_Programming_AddOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_AddOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_AddOperationCompleted
            End If
            ' The argument order matches the blocking times_Tran_Programming_Add so that both
            ' paths build the same request.
            Me.InvokeAsync("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData}, Me.times_Tran_Programming_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_AddOperationCompleted(ByVal arg As Object)
            ' With no handler on times_Tran_Programming_AddCompleted, the Boolean outcome of an
            ' async add is never seen.
            If (Not (Me.times_Tran_Programming_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean stays inside Results, and the subscriber reads it from its event
                ' args.
                RaiseEvent times_Tran_Programming_AddCompleted(Me, New times_Tran_Programming_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Tran_Programming_Delete", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Tran_Programming_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' sKey is the third value sent and picks what the service is asked to delete.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey})
            ' The result is cast to Boolean like the add call. A Nothing element also comes back
            ' as False, which cannot be told apart from a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            ' This forwards with Nothing as userState.
            Me.times_Tran_Programming_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            ' The delegate is bound on the first async delete and kept for later ones.
            If (Me.times_Tran_Programming_DeleteOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_DeleteOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_DeleteOperationCompleted
            End If
            ' The request is built from the same three values as the blocking delete, in the same
            ' order.
            Me.InvokeAsync("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Tran_Programming_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Tran_Programming_DeleteOperationCompleted(ByVal arg As Object)
            ' Only runs the conversion when times_Tran_Programming_DeleteCompleted has a handler.
            If (Not (Me.times_Tran_Programming_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the results, so the subscriber decides whether
                ' the Boolean can be read.
                RaiseEvent times_Tran_Programming_DeleteCompleted(Me, New times_Tran_Programming_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times__PricingProfiles__Load_Titles", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Load_Titles(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String) As String
            ' sErr is a ByRef parameter, so its current value is sent in the request, and the
            ' service's value for it comes back in the reply.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr})
            ' Element 1 holds the value returned for sErr. It is copied into the caller's variable
            ' before element 0 is cast, so the caller's sErr is already updated if that cast
            ' throws.
            sErr = CType(results(1),String)
            ' Element 0 is the main String result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String)
            ' The async form takes sErr ByVal, so the service's returned value cannot reach the
            ' caller's variable; it is available only in the results carried by the completion
            ' event.
            Me.times__PricingProfiles__Load_TitlesAsync(sCode, sCodeID, sErr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal userState As Object)
            ' This uses the same one-time delegate binding as the other operations.
            If (Me.times__PricingProfiles__Load_TitlesOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_TitlesOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_TitlesOperationCompleted
            End If
            ' sErr is still sent as the third value so that the request matches the blocking
            ' call's shape.
            Me.InvokeAsync("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr}, Me.times__PricingProfiles__Load_TitlesOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes__PricingProfiles__Load_TitlesOperationCompleted(ByVal arg As Object)
            ' With no subscriber, both the result and the returned sErr value are lost.
            If (Not (Me.times__PricingProfiles__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds both the main String at index 0 and the returned sErr at index 1
                ' for the subscriber's args.
                RaiseEvent times__PricingProfiles__Load_TitlesCompleted(Me, New times__PricingProfiles__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times__PricingProfiles__Load_Data", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Load_Data(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer) As String
            ' iID goes out as an Integer after sErr, following the declared parameter order, even
            ' though sErr is the only ByRef parameter.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID})
            ' The service's sErr value is written back to the caller from element 1 before the
            ' result is returned.
            sErr = CType(results(1),String)
            ' The String result from element 0 is returned after sErr has been updated.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer)
            ' This forwards every argument unchanged, with Nothing as userState.
            Me.times__PricingProfiles__Load_DataAsync(sCode, sCodeID, sErr, iID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal userState As Object)
            ' The delegate is created once and reused by every async Load_Data call on this
            ' instance.
            If (Me.times__PricingProfiles__Load_DataOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_DataOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_DataOperationCompleted
            End If
            ' The four-element array follows the same order as the blocking call, with iID last.
            Me.InvokeAsync("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID}, Me.times__PricingProfiles__Load_DataOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes__PricingProfiles__Load_DataOperationCompleted(ByVal arg As Object)
            ' Only runs the conversion when a handler is subscribed to
            ' times__PricingProfiles__Load_DataCompleted.
            If (Not (Me.times__PricingProfiles__Load_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Both the String result and the returned sErr reach the subscriber through the
                ' results array.
                RaiseEvent times__PricingProfiles__Load_DataCompleted(Me, New times__PricingProfiles__Load_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times__PricingProfiles__Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times__PricingProfiles__Update(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String) As Integer
            ' Ten values are sent in declared order. sErr sits third and iID fourth, and the
            ' remaining Strings follow from sTC_Range to sMachine, so adding a parameter means
            ' updating this array at the same position.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine})
            ' The value returned for sErr is copied back to the caller before the return value is
            ' cast.
            sErr = CType(results(1),String)
            ' Element 0 is converted to Integer. A Nothing element would come back as 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String)
            ' This passes all ten arguments through and adds Nothing as userState.
            Me.times__PricingProfiles__UpdateAsync(sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String, ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards.
            If (Me.times__PricingProfiles__UpdateOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__UpdateOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__UpdateOperationCompleted
            End If
            ' The async request has the same ten values in the same order as the blocking update.
            Me.InvokeAsync("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine}, Me.times__PricingProfiles__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes__PricingProfiles__UpdateOperationCompleted(ByVal arg As Object)
            ' Without a handler on times__PricingProfiles__UpdateCompleted, the Integer result and
            ' returned sErr are dropped.
            If (Not (Me.times__PricingProfiles__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the Integer at index 0 and the returned sErr at index 1.
                RaiseEvent times__PricingProfiles__UpdateCompleted(Me, New times__PricingProfiles__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This forwards to the base class, which cancels a pending asynchronous call that was
            ' started with this same userState. Because it is declared Shadows, a call through a
            ' base-typed reference reaches the base method directly, with the same effect.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the host is localhost, compared ignoring case, and the port is
        ''' 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the empty-string instance, returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed address,
            ' so only absolute URLs get past this line.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__BRAVEBEX_Breakout_Get_SourceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply array from the completion handler. Index 0 is read by Result and index 1 by
        ''' Er.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these. The exception, cancelled and
        ''' userState values are kept by AsyncCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored as given, not copied, so both objects see the same
            ' elements.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException when the call was
                ' cancelled, and TargetInvocationException wrapping Error when it failed. Result
                ' can therefore be read only after a successful call.
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 stays Nothing after the cast.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                ' Er uses the same guard, so after a failed call reading it throws instead of
                ' returning the text.
                Me.RaiseExceptionIfNecessary
                ' Index 1 must exist in the reply. A one-element array makes this read throw
                ' IndexOutOfRangeException.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__BRAVEBEX_Call_TotalsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other reply arrays: the String result at index 0 and the Er value at
        ''' index 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is shared with the caller, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' This throws for a cancelled or failed call before the array is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' This reads the second reply element once the guard has passed.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__BRAVEBEX_Get_ProvidersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is ever read from this array, because this class has no Er property.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as passed in, and reading it is deferred until Result is
            ' requested.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Any Error or cancellation surfaces here as an exception, not as a Nothing
                ' result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__Vehicle_Open_Breakdown_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply for this load, with the result at index 0 and Er at index 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is stored without copying.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' This guards the read, so a failed load throws here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A two-element reply is expected; index 1 is what Er returns.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__Call_Type_Breakdown_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This has the same two-slot layout as the vehicle breakdown args above.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is shared by reference with whoever built these args.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to String only after the guard passes.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Er reads element 1 under the same guard as Result.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Report__Admin_Call_Type_Breakdown_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This class has the same layout as Report__Call_Type_Breakdown_LoadCompletedEventArgs:
        ''' result at 0, Er at 1.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as given.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' This throws for a cancelled or failed call; otherwise it returns element 0 as a
                ' String.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property Er() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Er needs the reply to carry a second element.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LON_per__New_PersonnelCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is read here, because there is no Er property.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The base class keeps the exception, cancelled flag and userState, and this class
            ' keeps the array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' The guard above makes this cast run only for a call that completed without error
                ' or cancellation.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
