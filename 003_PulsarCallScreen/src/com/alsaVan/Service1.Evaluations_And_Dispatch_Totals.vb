' Exposes a set of remote SOAP operations on the Service1 proxy, each as one blocking call plus a
' pair of event-based asynchronous overloads. A blocking call packs its arguments into an object
' array in parameter order and hands it to the inherited Invoke. It then unpacks the reply array:
' element 0 is the operation's string result, and the following elements are the new values of the
' ByRef parameters in their declared order. An asynchronous call caches a callback delegate in a
' field on first use, starts InvokeAsync with that callback and the caller's userState, and the
' matching private handler wraps the finished call in a typed CompletedEventArgs and raises the
' operation's event. A handler must be attached to that event before the call completes, because
' the handler raises nothing when no subscriber is present.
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
        ''' Completion handler for the update operation, reached through the callback delegate that
        ''' the matching Async method hands to InvokeAsync; its argument carries the reply array,
        ''' any error, the cancel flag and the caller's state.
        ''' </summary>
        Private Sub Onper__adv_WU_UpdateOperationCompleted(ByVal arg As Object)
            ' UpdateCompletedEvent is the backing delegate VB creates for the event. When nobody
            ' has subscribed it is Nothing, and the finished call, including any error it carries,
            ' is dropped without being reported anywhere.
            If (Not Me.per__adv_WU_UpdateCompletedEvent Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs to this callback, so the cast
                ' holds for calls started through InvokeAsync; any other argument type would make
                ' CType throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so the
                ' subscriber receives the same userState object it passed in and can use Error and
                ' Cancelled to tell a failed or cancelled call from a completed one.
                RaiseEvent per__adv_WU_UpdateCompleted(Me, New per__adv_WU_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_Evaluations_Add", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Add(ByRef sBox As String, ByVal sCode As String) As String
            ' Invoke sends the request synchronously and blocks until the reply arrives. The array
            ' order must match the wrapped SOAP parameters, so sBox goes first, and its current
            ' value is sent as input as well as received back. A SOAP fault surfaces here as an
            ' exception, in which case neither sBox nor the return value is updated.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Add", New Object() {sBox, sCode})
            ' Index 1 holds the returned sBox because the reply array puts the return value first
            ' and the ByRef parameters after it. For this call the reply is {result, sBox}; sCode
            ' is ByVal and has no slot.
            sBox = CType(results(1),String)
            ' CType of a Nothing element yields Nothing, so a result the service leaves empty
            ' comes back as Nothing rather than raising an error.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String)
            ' Forwards with userState set to Nothing, so the completed event carries Nothing as
            ' UserState; callers that must tell overlapping calls apart should use the overload
            ' that takes a state object.
            Me.per__adv_Evaluations_AddAsync(sBox, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal userState As Object)
            ' The callback delegate is created only when the field is still Nothing, then kept and
            ' reused by every later call of this operation on the same proxy instance.
            If (Me.per__adv_Evaluations_AddOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_AddOperationCompleted = AddressOf Me.Onper__adv_Evaluations_AddOperationCompleted
            End If
            ' Returns at once without waiting for the reply. Because sBox is ByVal in this
            ' overload, its updated value reaches the caller only inside the Results array handed
            ' to the completed event, not through the caller's own variable.
            Me.InvokeAsync("per__adv_Evaluations_Add", New Object() {sBox, sCode}, Me.per__adv_Evaluations_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the add request finishes and converts the base class's completion data into
        ''' the add operation's own event arguments.
        ''' </summary>
        Private Sub Onper__adv_Evaluations_AddOperationCompleted(ByVal arg As Object)
            ' With no subscriber the reply, including any error, is discarded here.
            If (Not Me.per__adv_Evaluations_AddCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on, so the returned sBox at index 1 travels
                ' with the string result at index 0.
                RaiseEvent per__adv_Evaluations_AddCompleted(Me, New per__adv_Evaluations_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/per__adv_Evaluations_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Same pattern as the add call, with three request values; iPer is sent as a string
            ' like the other two, and the order sBox, sCode, iPer must stay aligned with the
            ' service's parameter order.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer})
            ' The reply is {result, sBox}, so the refreshed sBox sits at index 1 and overwrites
            ' the caller's variable only after a successful reply.
            sBox = CType(results(1),String)
            ' The string result is returned unchanged; any parsing of its content is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            ' Forwards with a Nothing userState, so completions of overlapping load calls cannot
            ' be told apart by state.
            Me.per__adv_Evaluations_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The load callback field is filled once and then reused for each later load request
            ' on this proxy.
            If (Me.per__adv_Evaluations_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_LoadOperationCompleted = AddressOf Me.Onper__adv_Evaluations_LoadOperationCompleted
            End If
            ' Starts the request and returns immediately; the three values are copied into the
            ' request array at this point, so later changes to the caller's variables do not
            ' affect the call.
            Me.InvokeAsync("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_Evaluations_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the load operation, invoked through the cached callback when
        ''' InvokeAsync finishes.
        ''' </summary>
        Private Sub Onper__adv_Evaluations_LoadOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached, so subscribe before calling the Async
            ' method.
            If (Not Me.per__adv_Evaluations_LoadCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed through untouched, which lets a subscriber match this
                ' completion to the call that started it.
                RaiseEvent per__adv_Evaluations_LoadCompleted(Me, New per__adv_Evaluations_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Request_Report_per__adv_Evaluations", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' Here sCode comes first and sBox second in the request, the reverse of the evaluation
            ' calls above. The reply still holds sBox at index 1, because only ByRef parameters
            ' follow the result, whatever their position in the argument list.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox})
            ' Reply is {result, sBox}; the new sBox replaces the caller's value.
            sBox = CType(results(1),String)
            ' The report content comes back as the string at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards with userState Nothing; argument order sCode, sBox is kept as in the
            ' blocking call.
            Me.Request_Report_per__adv_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The report callback is created on first use and shared by later report requests on
            ' this instance.
            If (Me.Request_Report_per__adv_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_EvaluationsOperationCompleted
            End If
            ' sBox is sent by value in this overload; its refreshed value arrives only through the
            ' completed event's Results.
            Me.InvokeAsync("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of the report request and raises its typed event.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_EvaluationsOperationCompleted(ByVal arg As Object)
            If (Not Me.Request_Report_per__adv_EvaluationsCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the full Results array, so index 0 is the
                ' report string and index 1 the returned sBox.
                RaiseEvent Request_Report_per__adv_EvaluationsCompleted(Me, New Request_Report_per__adv_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Request_Report_per__adv_Group_Evaluations", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Group_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' Same shape as the single report call but targets the group operation; the request
            ' order sCode, sBox must match the service.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox})
            ' As above, the reply is {result, sBox}, so sBox is read from index 1.
            sBox = CType(results(1),String)
            ' Returns the group report string from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            ' Forwards with a Nothing userState.
            Me.Request_Report_per__adv_Group_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The group report callback is lazily created once per proxy instance.
            If (Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted
            End If
            ' Starts the group report request without blocking the caller.
            Me.InvokeAsync("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the group report, raised only when someone has subscribed.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted(ByVal arg As Object)
            If (Not Me.Request_Report_per__adv_Group_EvaluationsCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded so the subscriber can detect a failed group
                ' report.
                RaiseEvent Request_Report_per__adv_Group_EvaluationsCompleted(Me, New Request_Report_per__adv_Group_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Call_Report_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Report_Totals(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String) As String
            ' Er is both sent and returned. Data is a Date, which XmlSerializer writes as an
            ' xsd:dateTime value. The request order Er, Data, sCode, Per_Loc, Loc must match the
            ' service's parameter order.
            Dim results() As Object = Me.Invoke("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc})
            ' Er is the only ByRef parameter, so the reply is {result, Er} and Er comes from index
            ' 1 whatever its declared position.
            Er = CType(results(1),String)
            ' The totals themselves are returned as the string at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String)
            ' Forwards every value and a Nothing userState to the full overload.
            Me.disp__Call_Report_TotalsAsync(Er, Data, sCode, Per_Loc, Loc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String, ByVal userState As Object)
            ' The totals callback is created on first use and then reused.
            If (Me.disp__Call_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Call_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Call_Report_TotalsOperationCompleted
            End If
            ' Er is sent by value here, so any text the service returns in it is visible only
            ' through the completed event's Results.
            Me.InvokeAsync("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc}, Me.disp__Call_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the totals request.
        ''' </summary>
        Private Sub Ondisp__Call_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not Me.disp__Call_Report_TotalsCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments get the reply array, where Er sits at index 1.
                RaiseEvent disp__Call_Report_TotalsCompleted(Me, New disp__Call_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Call_Hourly_Request", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Hourly_Request(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Same layout as the totals call, except the fourth value is Per_ID; the reply is
            ' again {result, Er}.
            Dim results() As Object = Me.Invoke("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' Er is overwritten from index 1 only when Invoke returns normally.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            ' Forwards with Nothing as userState.
            Me.disp__Call_Hourly_RequestAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            ' The hourly callback field is filled once and then reused.
            If (Me.disp__Call_Hourly_RequestOperationCompleted Is Nothing) Then
                Me.disp__Call_Hourly_RequestOperationCompleted = AddressOf Me.Ondisp__Call_Hourly_RequestOperationCompleted
            End If
            ' Begins the hourly request and returns immediately.
            Me.InvokeAsync("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.disp__Call_Hourly_RequestOperationCompleted, userState)
        End Sub
        
        Private Sub Ondisp__Call_Hourly_RequestOperationCompleted(ByVal arg As Object)
            ' A missing subscriber means the reply is discarded.
            If (Not Me.disp__Call_Hourly_RequestCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error travel with the Results so a subscriber can tell a failed or
                ' cancelled call from a completed one.
                RaiseEvent disp__Call_Hourly_RequestCompleted(Me, New disp__Call_Hourly_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Error_Report_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' Takes a start and an end date; the pair is sent as given and no ordering between
            ' dateS and dateE is checked before sending. Er, first in the request, is the only
            ' ByRef value.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' Reply is {result, Er}; Er is read from index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            ' Forwards with a Nothing userState.
            Me.disp__Error_Report_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            ' The error-totals callback is created once per proxy instance.
            If (Me.disp__Error_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_TotalsOperationCompleted
            End If
            ' The five values are copied into the request array in declared order before the call
            ' starts.
            Me.InvokeAsync("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the error totals request.
        ''' </summary>
        Private Sub Ondisp__Error_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not Me.disp__Error_Report_TotalsCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply array, with Er at index 1, is handed to the typed event arguments.
                RaiseEvent disp__Error_Report_TotalsCompleted(Me, New disp__Error_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Error_Report_Count_Totals", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Count_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' Same parameters as the error totals call but a different SOAP action, so the two
            ' calls differ only in which remote operation runs.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' Er comes from index 1, as in the other calls with a single ByRef parameter.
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
            ' Its callback field is separate from the error totals callback, so completions of the
            ' two operations do not share a handler.
            If (Me.disp__Error_Report_Count_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_Count_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_Count_TotalsOperationCompleted
            End If
            ' Starts the count request and returns immediately.
            Me.InvokeAsync("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_Count_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the count request.
        ''' </summary>
        Private Sub Ondisp__Error_Report_Count_TotalsOperationCompleted(ByVal arg As Object)
            If (Not Me.disp__Error_Report_Count_TotalsCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState passes through unchanged to the subscriber.
                RaiseEvent disp__Error_Report_Count_TotalsCompleted(Me, New disp__Error_Report_Count_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/disp__Average_Accepts", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Average_Accepts(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String) As String
            ' No ByRef parameters here, so the reply carries only the result at index 0 and
            ' nothing else is unpacked.
            Dim results() As Object = Me.Invoke("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter})
            ' A Nothing result converts to Nothing without an exception.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String)
            ' Forwards with a Nothing userState.
            Me.disp__Average_AcceptsAsync(dateS, dateE, sCode, sCenter, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String, ByVal userState As Object)
            ' The callback is created only while the field is still Nothing.
            If (Me.disp__Average_AcceptsOperationCompleted Is Nothing) Then
                Me.disp__Average_AcceptsOperationCompleted = AddressOf Me.Ondisp__Average_AcceptsOperationCompleted
            End If
            ' The four values are sent in the order dateS, dateE, sCode, sCenter.
            Me.InvokeAsync("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter}, Me.disp__Average_AcceptsOperationCompleted, userState)
        End Sub
        
        Private Sub Ondisp__Average_AcceptsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the average result is lost.
            If (Not Me.disp__Average_AcceptsCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Because there are no ByRef parameters, Results holds only the string at index 0.
                RaiseEvent disp__Average_AcceptsCompleted(Me, New disp__Average_AcceptsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/call_Error_Manager__Pull_Errors", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Pull_Errors(ByRef Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String) As String
            ' Er is sent and returned; sDate and eDate bound the request and are serialized as
            ' dateTime values. The request order Er, sDate, eDate, sCode, Per must match the
            ' service.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per})
            ' Reply is {result, Er}, so Er comes from index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String)
            ' Forwards with a Nothing userState.
            Me.call_Error_Manager__Pull_ErrorsAsync(Er, sDate, eDate, sCode, Per, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String, ByVal userState As Object)
            ' The pull callback is lazily created once.
            If (Me.call_Error_Manager__Pull_ErrorsOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Pull_ErrorsOperationCompleted = AddressOf Me.Oncall_Error_Manager__Pull_ErrorsOperationCompleted
            End If
            ' Starts the pull request without blocking the caller.
            Me.InvokeAsync("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per}, Me.call_Error_Manager__Pull_ErrorsOperationCompleted, userState)
        End Sub
        
        Private Sub Oncall_Error_Manager__Pull_ErrorsOperationCompleted(ByVal arg As Object)
            ' No event fires when nobody has subscribed.
            If (Not Me.call_Error_Manager__Pull_ErrorsCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments get the whole reply array.
                RaiseEvent call_Error_Manager__Pull_ErrorsCompleted(Me, New call_Error_Manager__Pull_ErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/call_Error_Manager__Save_Notes", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Save_Notes(ByRef Er As String, ByVal sCode As String, ByRef sBox As String, ByVal iRef As String) As String
            ' Two ByRef parameters, Er and sBox, are both sent with their current values; iRef is
            ' sent as a string.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef})
            ' With two ByRef parameters the reply is {result, Er, sBox}. Er, first in declaration
            ' order, sits at index 1, and swapping the two indices would hand each variable the
            ' other's value.
            Er = CType(results(1),String)
            ' sBox is the second ByRef parameter, so its returned value is at index 2.
            sBox = CType(results(2),String)
            ' The result string is still at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String)
            ' Forwards with a Nothing userState.
            Me.call_Error_Manager__Save_NotesAsync(Er, sCode, sBox, iRef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String, ByVal userState As Object)
            ' The save callback is created on first use and reused afterwards.
            If (Me.call_Error_Manager__Save_NotesOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Save_NotesOperationCompleted = AddressOf Me.Oncall_Error_Manager__Save_NotesOperationCompleted
            End If
            ' Er and sBox are sent by value here; both updated values reach the subscriber only
            ' through Results, at indices 1 and 2.
            Me.InvokeAsync("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef}, Me.call_Error_Manager__Save_NotesOperationCompleted, userState)
        End Sub
        
        Private Sub Oncall_Error_Manager__Save_NotesOperationCompleted(ByVal arg As Object)
            ' The save reply is dropped when no handler is attached.
            If (Not Me.call_Error_Manager__Save_NotesCompletedEvent Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the result, Er and sBox, in that order.
                RaiseEvent call_Error_Manager__Save_NotesCompleted(Me, New call_Error_Manager__Save_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pserv/Report__Parts_Per_Tech_Load", RequestNamespace:="http://wser.example/pserv/", ResponseNamespace:="http://wser.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Per_Tech_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Tech_ID precedes sCode in this request, unlike most calls above, and the two dates
            ' come last; the array must keep this order to match the service.
            Dim results() As Object = Me.Invoke("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' Er is the only ByRef parameter, so it is read from index 1 of {result, Er}.
            Er = CType(results(1),String)
            ' The parts report string is returned from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Forwards every value with Nothing as userState to the overload that takes a state
            ' object.
            Me.Report__Parts_Per_Tech_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
    End Class
    
End Namespace
