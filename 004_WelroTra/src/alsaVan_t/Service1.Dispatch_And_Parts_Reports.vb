' Exposes a set of remote report, error-log, parts and location queries as methods on a SOAP
' client, each available as a blocking call and as an event-based asynchronous call. A blocking
' method packs its arguments into an object array in the order the remote operation declares them,
' calls Invoke, and unpacks the reply array. In that array, index 0 is the return value and each
' later index refills a ByRef argument in the order it appears in the signature. The asynchronous
' path runs from the short overload to the overload taking userState, which creates the
' operation's completion delegate once, caches it in a field and hands it to InvokeAsync. When the
' call ends, the matching On...Completed handler wraps the outcome in that operation's own
' event-args type and raises its Completed event, but only when a handler is attached. Per
' operation, the cached delegate field and the event's backing field are the only state these
' methods share.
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
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call and kept in this
            ' field, so each later call reuses the same instance; it points at the private handler
            ' just below, which turns the base class's callback into the public Completed event.
            If (Me.Request_Report_per__adv_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_EvaluationsOperationCompleted
            End If
            ' The array must list the arguments in the same order as the remote operation's
            ' parameters, because the base class maps them by position. sBox is ByVal here, unlike
            ' in the blocking calls, so a value the service sends back for it reaches the caller
            ' only through the Completed event's args. userState is passed through unchanged and
            ' returned with the outcome, letting a caller tell apart several requests in flight.
            Me.InvokeAsync("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class when the asynchronous request finishes, whether it succeeded,
        ''' failed or was cancelled; arg carries the reply array, any error, the cancel flag and the
        ''' caller's userState.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_EvaluationsOperationCompleted(ByVal arg As Object)
            ' Request_Report_per__adv_EvaluationsCompletedEvent is the hidden delegate field
            ' Visual Basic creates for the Completed event; it is Nothing while no handler is
            ' subscribed, and then the outcome is dropped without being raised or stored.
            If (Not (Me.Request_Report_per__adv_EvaluationsCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException if arg is of any other type; the base class
                ' hands an InvokeCompletedEventArgs to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed on, so a handler should test Error and Cancelled
                ' before reading the results; when the request failed, the reply array may not
                ' hold a usable return value.
                RaiseEvent Request_Report_per__adv_EvaluationsCompleted(Me, New Request_Report_per__adv_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Request_Report_per__adv_Group_Evaluations", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Group_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' Invoke sends the request and blocks until the reply or a failure arrives; sBox
            ' travels in both directions because it is ByRef, so its current value is sent and
            ' then replaced by the one in the reply.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox})
            ' Index 1 is the first and only ByRef argument, sBox; if Invoke threw, for example on
            ' a SOAP fault or a network error, this line never runs and the caller's sBox keeps
            ' the value it passed in.
            sBox = CType(results(1),String)
            ' Index 0 holds the operation's return value; CType leaves Nothing as Nothing, so a
            ' null return reaches the caller unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            ' Passing Nothing as userState means the event args of two overlapping requests of
            ' this kind cannot be told apart, so this overload suits a caller that waits for each
            ' completion before starting the next.
            Me.Request_Report_per__adv_Group_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' Same lazy setup as for the single evaluation report, but with its own field and
            ' handler, so completions of the two operations never reach each other's event.
            If (Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted
            End If
            ' Both arguments go out in declaration order; the service's value for sBox comes back
            ' as the second element of the reply array held by the event args, not in the caller's
            ' variable.
            Me.InvokeAsync("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the finished group-evaluation request in its own event-args type and raises it
        ''' with this client instance as the sender.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted(ByVal arg As Object)
            ' With no subscriber the reply is not kept anywhere, so a handler attached after the
            ' request completes will not see it.
            If (Not (Me.Request_Report_per__adv_Group_EvaluationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Request_Report_per__adv_Group_EvaluationsCompleted(Me, New Request_Report_per__adv_Group_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Call_Report_Totals", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Report_Totals(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String) As String
            ' Er is sent first because it is the remote operation's first parameter, and Data goes
            ' out as a Date value; the reply array then holds the return value at index 0 and Er
            ' at index 1.
            Dim results() As Object = Me.Invoke("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc})
            ' Er is overwritten with the service's value only after Invoke returns normally; on an
            ' exception the caller's Er stays as it was.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String)
            ' Forwards with a Nothing userState to the six-argument overload, which does the
            ' actual work.
            Me.disp__Call_Report_TotalsAsync(Er, Data, sCode, Per_Loc, Loc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String, ByVal userState As Object)
            ' Once set, this field is not reset anywhere in this class, so every later totals
            ' request shares the one delegate and handler.
            If (Me.disp__Call_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Call_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Call_Report_TotalsOperationCompleted
            End If
            ' Er is passed ByVal, so this path never changes the caller's variable; the returned
            ' Er is the second element of the reply array inside the event args.
            Me.InvokeAsync("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc}, Me.disp__Call_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous totals request completes and routes it to the totals Completed
        ''' event only.
        ''' </summary>
        Private Sub Ondisp__Call_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the raw reply array; with no error, index 0 is the return
                ' string and index 1 the returned Er.
                RaiseEvent disp__Call_Report_TotalsCompleted(Me, New disp__Call_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Call_Hourly_Request", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Hourly_Request(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Same argument shape as the totals call, except that Per_ID takes the place of
            ' Per_Loc as the fourth element; because parameter names are matched to array slots by
            ' position, swapping two String entries would send each value under the other's name.
            Dim results() As Object = Me.Invoke("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' The reply array has two elements, the return value and then Er, the only ByRef
            ' parameter.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            ' Forwards to the overload that takes userState, passing Nothing.
            Me.disp__Call_Hourly_RequestAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            ' Gives the hourly request its own cached delegate, separate from the totals
            ' operation, even though the two take the same argument types.
            If (Me.disp__Call_Hourly_RequestOperationCompleted Is Nothing) Then
                Me.disp__Call_Hourly_RequestOperationCompleted = AddressOf Me.Ondisp__Call_Hourly_RequestOperationCompleted
            End If
            ' The five values go out in the same order as in the blocking call; Er is a copy here
            ' and is not written back.
            Me.InvokeAsync("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.disp__Call_Hourly_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the hourly request; it fires the event only when a subscriber exists.
        ''' </summary>
        Private Sub Ondisp__Call_Hourly_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Hourly_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results, error, cancel flag and userState are handed to the hourly request's
                ' own event-args type.
                RaiseEvent disp__Call_Hourly_RequestCompleted(Me, New disp__Call_Hourly_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Error_Report_Totals", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' dateS and dateE are sent as given; nothing here compares them, so the service
            ' receives whatever range the caller supplies.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' Er comes back at index 1 because index 0 is reserved for the return value.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            ' Forwards with userState Nothing to the full overload.
            Me.disp__Error_Report_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            ' Lazily binds the error-totals handler the first time this asynchronous call is made.
            If (Me.disp__Error_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_TotalsOperationCompleted
            End If
            ' Er, the two dates, sCode and Per_List are sent in signature order; Per_List is a
            ' single String, and this client does not split or check it.
            Me.InvokeAsync("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's completion callback into the error-totals Completed event.
        ''' </summary>
        Private Sub Ondisp__Error_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised on the thread the base class chooses for the callback, and
                ' the handler receives this client as sender.
                RaiseEvent disp__Error_Report_TotalsCompleted(Me, New disp__Error_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Error_Report_Count_Totals", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Count_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' Same five arguments, same order and same reply layout as the error totals call;
            ' apart from the operation name and its SOAP action, the two calls are built
            ' identically.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' Er at index 1, the return value at index 0, as for every Er-first call in this
            ' class.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            ' Forwards with a Nothing userState.
            Me.disp__Error_Report_Count_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            ' Caches the count-totals completion delegate in its own field.
            If (Me.disp__Error_Report_Count_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_Count_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_Count_TotalsOperationCompleted
            End If
            ' The argument array must match the blocking call's array element for element, since
            ' both target the same remote operation.
            Me.InvokeAsync("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_Count_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the count-totals request; without a subscriber it does nothing.
        ''' </summary>
        Private Sub Ondisp__Error_Report_Count_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_Count_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in the count-totals event-args type and raises the event.
                RaiseEvent disp__Error_Report_Count_TotalsCompleted(Me, New disp__Error_Report_Count_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Average_Accepts", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Average_Accepts(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String) As String
            ' With no ByRef parameter, only index 0 of the reply array is read; sCenter is the
            ' fourth and last element sent.
            Dim results() As Object = Me.Invoke("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter})
            ' The single return string is the call's whole result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String)
            ' Forwards to the overload with userState, passing Nothing.
            Me.disp__Average_AcceptsAsync(dateS, dateE, sCode, sCenter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String, ByVal userState As Object)
            ' Creates the average-accepts completion delegate once and stores it.
            If (Me.disp__Average_AcceptsOperationCompleted Is Nothing) Then
                Me.disp__Average_AcceptsOperationCompleted = AddressOf Me.Ondisp__Average_AcceptsOperationCompleted
            End If
            ' Four values are sent; the event args will carry a reply array whose only meaningful
            ' element is the return value.
            Me.InvokeAsync("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter}, Me.disp__Average_AcceptsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous average-accepts call finishes.
        ''' </summary>
        Private Sub Ondisp__Average_AcceptsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Average_AcceptsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the average-accepts Completed event with the results, error, cancel flag
                ' and userState from the base class.
                RaiseEvent disp__Average_AcceptsCompleted(Me, New disp__Average_AcceptsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/call_Error_Manager__Pull_Errors", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Pull_Errors(ByRef Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String) As String
            ' Er leads the array and Per ends it, with the two dates between sCode and Er's
            ' neighbours exactly as in the signature; the reply carries the return at index 0 and
            ' Er at index 1.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per})
            ' Skipped if Invoke throws, so a failed request leaves Er unchanged.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String)
            ' Forwards with userState Nothing.
            Me.call_Error_Manager__Pull_ErrorsAsync(Er, sDate, eDate, sCode, Per, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String, ByVal userState As Object)
            ' Caches the error-pull completion delegate on first use.
            If (Me.call_Error_Manager__Pull_ErrorsOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Pull_ErrorsOperationCompleted = AddressOf Me.Oncall_Error_Manager__Pull_ErrorsOperationCompleted
            End If
            ' Er is sent by value; its returned text is found only in the event args' reply array.
            Me.InvokeAsync("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per}, Me.call_Error_Manager__Pull_ErrorsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the error-pull request.
        ''' </summary>
        Private Sub Oncall_Error_Manager__Pull_ErrorsOperationCompleted(ByVal arg As Object)
            If (Not (Me.call_Error_Manager__Pull_ErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the error-pull Completed event only when the event's backing field shows
                ' a subscriber.
                RaiseEvent call_Error_Manager__Pull_ErrorsCompleted(Me, New call_Error_Manager__Pull_ErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/call_Error_Manager__Save_Notes", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Save_Notes(ByRef Er As String, ByVal sCode As String, ByRef sBox As String, ByVal iRef As String) As String
            ' Two ByRef parameters, Er and sBox, are both sent and both returned, while iRef goes
            ' one way only; the reply array has three elements in the order return value, Er,
            ' sBox, following the order of the ByRef parameters in the signature.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef})
            ' For example, with a reply array {r, e, b}, Er becomes e, sBox becomes b and r is
            ' returned; reading index 1 for sBox would swap the two strings.
            Er = CType(results(1),String)
            ' Index 2 is sBox because it is the second ByRef parameter; adding a ByRef parameter
            ' before it would shift this index.
            sBox = CType(results(2),String)
            ' The return value is read last, after both ByRef arguments have been refilled.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String)
            ' Forwards with userState Nothing; on this path both Er and sBox are copies and are
            ' never written back.
            Me.call_Error_Manager__Save_NotesAsync(Er, sCode, sBox, iRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String, ByVal userState As Object)
            ' Caches the save-notes completion delegate in its own field.
            If (Me.call_Error_Manager__Save_NotesOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Save_NotesOperationCompleted = AddressOf Me.Oncall_Error_Manager__Save_NotesOperationCompleted
            End If
            ' The returned Er and sBox arrive as elements 1 and 2 of the reply array in the event
            ' args, not in the caller's variables.
            Me.InvokeAsync("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef}, Me.call_Error_Manager__Save_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the save-notes request; the cast and raise follow the same steps as the
        ''' other handlers.
        ''' </summary>
        Private Sub Oncall_Error_Manager__Save_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.call_Error_Manager__Save_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The three-element reply array is passed whole to the save-notes event-args type.
                RaiseEvent call_Error_Manager__Save_NotesCompleted(Me, New call_Error_Manager__Save_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Parts_Per_Tech_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Per_Tech_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Tech_ID is the second element, after Er, and sDate and eDate close the array; the
            ' reply layout is the return at index 0 and Er at index 1.
            Dim results() As Object = Me.Invoke("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' Written back only on a normal return from Invoke.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Forwards with userState Nothing.
            Me.Report__Parts_Per_Tech_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            ' Lazily binds the per-tech parts handler.
            If (Me.Report__Parts_Per_Tech_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Per_Tech_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Per_Tech_LoadOperationCompleted
            End If
            ' The argument order here must match the blocking call, with Tech_ID before sCode.
            Me.InvokeAsync("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Parts_Per_Tech_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous per-tech parts request completes.
        ''' </summary>
        Private Sub OnReport__Parts_Per_Tech_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Parts_Per_Tech_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the per-tech parts Completed event with all four outcome values.
                RaiseEvent Report__Parts_Per_Tech_LoadCompleted(Me, New Report__Parts_Per_Tech_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Parts_Totals_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' sLocs is a single String sent as the last element; whatever list it holds travels as
            ' one text value, and this client does not split or check it.
            Dim results() As Object = Me.Invoke("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' Er is taken from index 1 of the reply array.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            ' Forwards with a Nothing userState.
            Me.Report__Parts_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Creates and caches the parts-totals completion delegate.
            If (Me.Report__Parts_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Parts_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Totals_LoadOperationCompleted
            End If
            ' Same five values in the same order as the blocking call.
            Me.InvokeAsync("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Parts_Totals_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the parts-totals request.
        ''' </summary>
        Private Sub OnReport__Parts_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Parts_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in the parts-totals event-args type and raises the event.
                RaiseEvent Report__Parts_Totals_LoadCompleted(Me, New Report__Parts_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Logs__Location", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location(ByVal sCode As String, ByVal loc As String) As String
            ' Logs__Location has no ByRef parameter, so only the return value at index 0 is read
            ' back.
            Dim results() As Object = Me.Invoke("Logs__Location", New Object() {sCode, loc})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String)
            ' Forwards to the three-argument overload with userState Nothing.
            Me.Logs__LocationAsync(sCode, loc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String, ByVal userState As Object)
            ' Caches the location-log completion delegate on first use.
            If (Me.Logs__LocationOperationCompleted Is Nothing) Then
                Me.Logs__LocationOperationCompleted = AddressOf Me.OnLogs__LocationOperationCompleted
            End If
            ' sCode and loc are sent in that order; the reply carries only a return value.
            Me.InvokeAsync("Logs__Location", New Object() {sCode, loc}, Me.Logs__LocationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the location-log request.
        ''' </summary>
        Private Sub OnLogs__LocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__LocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the location-log Completed event, or nothing if no handler is attached.
                RaiseEvent Logs__LocationCompleted(Me, New Logs__LocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Royalty_Totals_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Royalty_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String) As String
            ' Seven arguments go out, with sAcc and Acc_NA after sLocs; only Er comes back besides
            ' the return value, at index 1.
            Dim results() As Object = Me.Invoke("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA})
            ' Skipped when Invoke throws, leaving the caller's Er as it was.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String)
            ' Forwards all seven values with userState Nothing.
            Me.Report__Royalty_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String, ByVal userState As Object)
            ' Caches the royalty-totals completion delegate.
            If (Me.Report__Royalty_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Royalty_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Royalty_Totals_LoadOperationCompleted
            End If
            ' The seven-element array must keep the same order as the blocking call, because the
            ' service reads the values by position.
            Me.InvokeAsync("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA}, Me.Report__Royalty_Totals_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler for the royalty-totals request.
        ''' </summary>
        Private Sub OnReport__Royalty_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Royalty_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the royalty-totals Completed event with the reply array, error, cancel
                ' flag and userState.
                RaiseEvent Report__Royalty_Totals_LoadCompleted(Me, New Report__Royalty_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__SubArea_Volume", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Volume(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean) As String
            ' iWhich and Checked are value types boxed into the object array and serialized as an
            ' integer and a boolean; with no ByRef parameter, the reply is read only at index 0.
            Dim results() As Object = Me.Invoke("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked})
            ' The return string is the only value the service sends back for this call.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean)
            ' Forwards all seven values to the overload that also takes userState, passing
            ' Nothing, as the other short asynchronous overloads do.
            Me.Report__SubArea_VolumeAsync(sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked, Nothing)
        End Sub
        
    End Class
    
End Namespace
