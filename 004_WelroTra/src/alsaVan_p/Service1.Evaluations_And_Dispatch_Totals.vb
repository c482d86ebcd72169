' Exposes a batch of remote SOAP operations as methods on the Service1 client proxy, each in a
' blocking form and an event-based asynchronous form. The blocking form passes the operation name
' and an argument array to the inherited Invoke, then copies the returned values back into ByRef
' parameters by position, with index 0 always the operation's return value. The asynchronous form
' caches one callback delegate per operation in a field, starts InvokeAsync, and on completion
' wraps the framework's InvokeCompletedEventArgs in an operation-specific args object and raises
' the matching event, but only when a handler is attached. Option Strict Off lets narrowing and
' late-bound conversions compile, though every result here still goes through an explicit CType to
' String.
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
        
        ''' <summary>
        ''' Document/literal wrapped style means the request body is one element named after the
        ''' operation, holding one child per parameter in declaration order and named after that
        ''' parameter, so renaming or reordering parameters changes the XML sent; the action URI
        ''' here must match what the server expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__extra_info_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__extra_info_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Invoke blocks until the reply arrives and reports a SOAP fault as an exception, so
            ' sBox is left unchanged when the call fails; the current sBox is sent too, so its
            ' value travels both ways.
            Dim results() As Object = Me.Invoke("lsd__extra_info_Load", New Object() {sBox, sCode, iPer})
            ' Invoke returns the return value first, then each ByRef parameter in declaration
            ' order; sBox is the only ByRef here, so for a reply array {r, b} sBox becomes b and r
            ' is returned.
            sBox = CType(results(1),String)
            ' CType of Nothing to String gives Nothing, so an empty return element yields Nothing
            ' rather than an exception.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, which allows several calls to be pending at once but leaves
        ''' a handler unable to tell their results apart.
        ''' </summary>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.lsd__extra_info_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is ByVal in the asynchronous form, so the caller's variable is never updated; the
        ''' value the server sends back reaches the caller only through the completed event's args.
        ''' </summary>
        Public Overloads Sub lsd__extra_info_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The delegate is built on first use and reused by every later asynchronous call of
            ' this operation, so only one instance ever exists per proxy.
            If (Me.lsd__extra_info_LoadOperationCompleted Is Nothing) Then
                Me.lsd__extra_info_LoadOperationCompleted = AddressOf Me.Onlsd__extra_info_LoadOperationCompleted
            End If
            ' Returns at once; InvokeAsync records the caller's synchronization context and posts
            ' the completion there, so in a forms app the event fires on the UI thread. A
            ' non-Nothing userState that equals one still pending makes InvokeAsync throw.
            Me.InvokeAsync("lsd__extra_info_Load", New Object() {sBox, sCode, iPer}, Me.lsd__extra_info_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for every asynchronous lsd__extra_info_Load call; arg is the
        ''' InvokeCompletedEventArgs built by InvokeAsync, which the cast below relies on.
        ''' </summary>
        Private Sub Onlsd__extra_info_LoadOperationCompleted(ByVal arg As Object)
            ' lsd__extra_info_LoadCompletedEvent is the hidden backing field Visual Basic creates
            ' for the event; when it is Nothing no handler is attached, and the result, including
            ' any error, is dropped without notice.
            If (Not (Me.lsd__extra_info_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the same array the blocking call reads (return value at 0, sBox at
                ' 1); a fault arrives in Error instead of being thrown.
                RaiseEvent lsd__extra_info_LoadCompleted(Me, New lsd__extra_info_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and reply layout as lsd__extra_info_Load, so only the operation name and
        ''' action URI tell the two apart; a wrong name string would call the other operation with
        ''' arguments it also accepts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_WU_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Invoke finds the operation's metadata by looking up a method with this exact name on
            ' the class, so this string must match the function's own name.
            Dim results() As Object = Me.Invoke("per__adv_WU_Load", New Object() {sBox, sCode, iPer})
            ' sBox is the single ByRef parameter, so its returned value is at index 1.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState; see the four-argument overload for how completion is delivered.
        ''' </summary>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_WU_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' ByVal sBox: the updated value is available only from the completed event's args.
        ''' </summary>
        Public Overloads Sub per__adv_WU_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Lazily creates the shared callback delegate once for all per__adv_WU_Load calls.
            If (Me.per__adv_WU_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_WU_LoadOperationCompleted = AddressOf Me.Onper__adv_WU_LoadOperationCompleted
            End If
            ' Starts the request and returns immediately; the array layout must match the blocking
            ' call's.
            Me.InvokeAsync("per__adv_WU_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when any asynchronous per__adv_WU_Load call finishes, successfully, with a fault or
        ''' cancelled.
        ''' </summary>
        Private Sub Onper__adv_WU_LoadOperationCompleted(ByVal arg As Object)
            ' No attached handler means the reply is discarded.
            If (Not (Me.per__adv_WU_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the framework args so handlers get a type specific to this operation;
                ' Error, Cancelled and UserState pass through unchanged.
                RaiseEvent per__adv_WU_LoadCompleted(Me, New per__adv_WU_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the Load operations, sBox is ByVal here, so the reply carries only a return value
        ''' and the caller's sBox never changes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_WU_Update", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_WU_Update(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' The three arguments go out in the order sBox, sCode, iPer, matching the wrapper
            ' element's children.
            Dim results() As Object = Me.Invoke("per__adv_WU_Update", New Object() {sBox, sCode, iPer})
            ' Only index 0 is read, because with no ByRef parameter the reply array has no further
            ' slots.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_WU_UpdateAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate and InvokeAsync pattern as the other operations; the caller's
        ''' arguments are sent as given.
        ''' </summary>
        Public Overloads Sub per__adv_WU_UpdateAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call only.
            If (Me.per__adv_WU_UpdateOperationCompleted Is Nothing) Then
                Me.per__adv_WU_UpdateOperationCompleted = AddressOf Me.Onper__adv_WU_UpdateOperationCompleted
            End If
            ' Returns before the server replies; completion arrives through the callback below.
            Me.InvokeAsync("per__adv_WU_Update", New Object() {sBox, sCode, iPer}, Me.per__adv_WU_UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for per__adv_WU_Update completions.
        ''' </summary>
        Private Sub Onper__adv_WU_UpdateOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nobody has subscribed, so failures then go unreported.
            If (Not (Me.per__adv_WU_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still carries the return value at index 0 for the handler.
                RaiseEvent per__adv_WU_UpdateCompleted(Me, New per__adv_WU_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no iPer, so the wrapper element has two children, sBox then sCode; sBox is again
        ''' updated from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_Evaluations_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Add(ByRef sBox As String, ByVal sCode As String) As String
            ' Argument order sBox, sCode follows the signature and therefore the message.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Add", New Object() {sBox, sCode})
            ' Index 1 is the returned sBox, the only ByRef parameter.
            sBox = CType(results(1),String)
            ' The return value always sits at index 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String)
            Me.per__adv_Evaluations_AddAsync(sBox, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Two-parameter asynchronous form; the changed sBox is read from the event args, not from
        ''' the caller's variable.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal userState As Object)
            ' One delegate is cached for all asynchronous calls of this operation.
            If (Me.per__adv_Evaluations_AddOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_AddOperationCompleted = AddressOf Me.Onper__adv_Evaluations_AddOperationCompleted
            End If
            ' Fires the request without waiting; faults are reported through the completed event,
            ' not thrown here.
            Me.InvokeAsync("per__adv_Evaluations_Add", New Object() {sBox, sCode}, Me.per__adv_Evaluations_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for per__adv_Evaluations_Add.
        ''' </summary>
        Private Sub Onper__adv_Evaluations_AddOperationCompleted(ByVal arg As Object)
            ' No handler attached means the outcome is lost.
            If (Not (Me.per__adv_Evaluations_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the operation-specific args from the framework's results, error, cancel
                ' flag and user state.
                RaiseEvent per__adv_Evaluations_AddCompleted(Me, New per__adv_Evaluations_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the other Load operations: sBox in and out, sCode and iPer in only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/per__adv_Evaluations_Load", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__adv_Evaluations_Load(ByRef sBox As String, ByVal sCode As String, ByVal iPer As String) As String
            ' Sends sBox, sCode, iPer in that order.
            Dim results() As Object = Me.Invoke("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer})
            ' sBox is refreshed from the reply slot at index 1.
            sBox = CType(results(1),String)
            ' Index 0 is the return value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String)
            Me.per__adv_Evaluations_LoadAsync(sBox, sCode, iPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; sBox is ByVal, so its returned value comes only through the event
        ''' args.
        ''' </summary>
        Public Overloads Sub per__adv_Evaluations_LoadAsync(ByVal sBox As String, ByVal sCode As String, ByVal iPer As String, ByVal userState As Object)
            ' Creates the callback delegate once and reuses it afterwards.
            If (Me.per__adv_Evaluations_LoadOperationCompleted Is Nothing) Then
                Me.per__adv_Evaluations_LoadOperationCompleted = AddressOf Me.Onper__adv_Evaluations_LoadOperationCompleted
            End If
            ' Starts the call and returns; completion is delivered on the captured synchronization
            ' context.
            Me.InvokeAsync("per__adv_Evaluations_Load", New Object() {sBox, sCode, iPer}, Me.per__adv_Evaluations_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for per__adv_Evaluations_Load completions.
        ''' </summary>
        Private Sub Onper__adv_Evaluations_LoadOperationCompleted(ByVal arg As Object)
            ' The backing field is Nothing when no handler is attached, and then nothing is
            ' raised.
            If (Not (Me.per__adv_Evaluations_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find the returned sBox at Results index 1, the same layout as the
                ' blocking call.
                RaiseEvent per__adv_Evaluations_LoadCompleted(Me, New per__adv_Evaluations_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sCode comes before sBox here, the reverse of the Load operations, and the message
        ''' follows this order, so positional callers must not swap the two strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Request_Report_per__adv_Evaluations", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' The array is ordered sCode, sBox to match the signature.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox})
            ' Although sBox is the second parameter, it is the first ByRef one, so its value is at
            ' index 1.
            sBox = CType(results(1),String)
            ' The return value stays at index 0 whatever the parameter order.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState; note the sCode-then-sBox order.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Request_Report_per__adv_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form keeps the same argument order as the blocking one.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate.
            If (Me.Request_Report_per__adv_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_EvaluationsOperationCompleted
            End If
            ' Array order must match the blocking call, or the server would receive the values in
            ' swapped elements.
            Me.InvokeAsync("Request_Report_per__adv_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for Request_Report_per__adv_Evaluations completions.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_EvaluationsOperationCompleted(ByVal arg As Object)
            ' Drops the result when no handler is attached.
            If (Not (Me.Request_Report_per__adv_EvaluationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 1 holds the returned sBox for the handler.
                RaiseEvent Request_Report_per__adv_EvaluationsCompleted(Me, New Request_Report_per__adv_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature and reply layout as Request_Report_per__adv_Evaluations; only the
        ''' operation name and action URI differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Request_Report_per__adv_Group_Evaluations", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Request_Report_per__adv_Group_Evaluations(ByVal sCode As String, ByRef sBox As String) As String
            ' The array is ordered sCode, sBox, matching the signature.
            Dim results() As Object = Me.Invoke("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox})
            ' sBox, the first ByRef, is at index 1.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String)
            Me.Request_Report_per__adv_Group_EvaluationsAsync(sCode, sBox, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the shared asynchronous pattern, with sBox passed ByVal.
        ''' </summary>
        Public Overloads Sub Request_Report_per__adv_Group_EvaluationsAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted Is Nothing) Then
                Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted = AddressOf Me.OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted
            End If
            ' Returns without waiting; the reply arrives via the callback.
            Me.InvokeAsync("Request_Report_per__adv_Group_Evaluations", New Object() {sCode, sBox}, Me.Request_Report_per__adv_Group_EvaluationsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for group-report completions.
        ''' </summary>
        Private Sub OnRequest_Report_per__adv_Group_EvaluationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Request_Report_per__adv_Group_EvaluationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through, so handlers must check them before reading
                ' results.
                RaiseEvent Request_Report_per__adv_Group_EvaluationsCompleted(Me, New Request_Report_per__adv_Group_EvaluationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Er is the first, ByRef parameter and is returned updated; Data is a Date, which the
        ''' serializer writes as an XML date-time value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Call_Report_Totals", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Report_Totals(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String) As String
            ' Sends Er, Data, sCode, Per_Loc, Loc in declaration order.
            Dim results() As Object = Me.Invoke("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc})
            ' Er is the only ByRef, so its returned value is at index 1; for a reply {r, e}, Er
            ' becomes e.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String)
            Me.disp__Call_Report_TotalsAsync(Er, Data, sCode, Per_Loc, Loc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er is ByVal here, so its returned value reaches the caller only through the event args.
        ''' </summary>
        Public Overloads Sub disp__Call_Report_TotalsAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_Loc As String, ByVal Loc As String, ByVal userState As Object)
            ' One delegate is created on first use.
            If (Me.disp__Call_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Call_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Call_Report_TotalsOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("disp__Call_Report_Totals", New Object() {Er, Data, sCode, Per_Loc, Loc}, Me.disp__Call_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for disp__Call_Report_Totals completions.
        ''' </summary>
        Private Sub Ondisp__Call_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the return value at 0 and Er at 1.
                RaiseEvent disp__Call_Report_TotalsCompleted(Me, New disp__Call_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from disp__Call_Report_Totals in the fourth parameter's name, Per_ID rather than
        ''' Per_Loc, so the server receives a differently named element there.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Call_Hourly_Request", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Call_Hourly_Request(ByRef Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String) As String
            ' Argument order Er, Data, sCode, Per_ID, Loc.
            Dim results() As Object = Me.Invoke("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc})
            ' Er is updated from index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String)
            Me.disp__Call_Hourly_RequestAsync(Er, Data, sCode, Per_ID, Loc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Standard asynchronous form; Er is sent but not written back to the caller.
        ''' </summary>
        Public Overloads Sub disp__Call_Hourly_RequestAsync(ByVal Er As String, ByVal Data As Date, ByVal sCode As String, ByVal Per_ID As String, ByVal Loc As String, ByVal userState As Object)
            If (Me.disp__Call_Hourly_RequestOperationCompleted Is Nothing) Then
                Me.disp__Call_Hourly_RequestOperationCompleted = AddressOf Me.Ondisp__Call_Hourly_RequestOperationCompleted
            End If
            ' Returns before the server replies.
            Me.InvokeAsync("disp__Call_Hourly_Request", New Object() {Er, Data, sCode, Per_ID, Loc}, Me.disp__Call_Hourly_RequestOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for hourly-request completions.
        ''' </summary>
        Private Sub Ondisp__Call_Hourly_RequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Call_Hourly_RequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards results, error, cancel flag and user state to the typed args.
                RaiseEvent disp__Call_Hourly_RequestCompleted(Me, New disp__Call_Hourly_RequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a start and an end date, passed on unchanged with no check that dateS precedes
        ''' dateE.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Error_Report_Totals", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' Sends Er, dateS, dateE, sCode, Per_List in that order.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' Er, the only ByRef, comes back at index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            Me.disp__Error_Report_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; the two dates are sent as given.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            If (Me.disp__Error_Report_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_TotalsOperationCompleted
            End If
            ' Array order must match the blocking call's.
            Me.InvokeAsync("disp__Error_Report_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for disp__Error_Report_Totals completions.
        ''' </summary>
        Private Sub Ondisp__Error_Report_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read Er from Results index 1.
                RaiseEvent disp__Error_Report_TotalsCompleted(Me, New disp__Error_Report_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as disp__Error_Report_Totals; only the operation name string and action
        ''' URI separate the two calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Error_Report_Count_Totals", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Error_Report_Count_Totals(ByRef Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String) As String
            ' Argument order matches the signature, with dateS before dateE.
            Dim results() As Object = Me.Invoke("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List})
            ' Er refreshed from index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String)
            Me.disp__Error_Report_Count_TotalsAsync(Er, dateS, dateE, sCode, Per_List, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate, separate from disp__Error_Report_Totals.
        ''' </summary>
        Public Overloads Sub disp__Error_Report_Count_TotalsAsync(ByVal Er As String, ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal Per_List As String, ByVal userState As Object)
            If (Me.disp__Error_Report_Count_TotalsOperationCompleted Is Nothing) Then
                Me.disp__Error_Report_Count_TotalsOperationCompleted = AddressOf Me.Ondisp__Error_Report_Count_TotalsOperationCompleted
            End If
            ' Starts the call without blocking.
            Me.InvokeAsync("disp__Error_Report_Count_Totals", New Object() {Er, dateS, dateE, sCode, Per_List}, Me.disp__Error_Report_Count_TotalsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for count-totals completions.
        ''' </summary>
        Private Sub Ondisp__Error_Report_Count_TotalsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Error_Report_Count_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler exists.
                RaiseEvent disp__Error_Report_Count_TotalsCompleted(Me, New disp__Error_Report_Count_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has no ByRef parameter, so the reply array carries only the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/disp__Average_Accepts", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function disp__Average_Accepts(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String) As String
            ' Sends dateS, dateE, sCode, sCenter; nothing is written back to the caller.
            Dim results() As Object = Me.Invoke("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter})
            ' Index 0 is the only slot read.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String)
            Me.disp__Average_AcceptsAsync(dateS, dateE, sCode, sCenter, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same asynchronous pattern with four inputs.
        ''' </summary>
        Public Overloads Sub disp__Average_AcceptsAsync(ByVal dateS As Date, ByVal dateE As Date, ByVal sCode As String, ByVal sCenter As String, ByVal userState As Object)
            If (Me.disp__Average_AcceptsOperationCompleted Is Nothing) Then
                Me.disp__Average_AcceptsOperationCompleted = AddressOf Me.Ondisp__Average_AcceptsOperationCompleted
            End If
            ' Returns immediately; the average comes back through the event.
            Me.InvokeAsync("disp__Average_Accepts", New Object() {dateS, dateE, sCode, sCenter}, Me.disp__Average_AcceptsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for disp__Average_Accepts completions.
        ''' </summary>
        Private Sub Ondisp__Average_AcceptsOperationCompleted(ByVal arg As Object)
            If (Not (Me.disp__Average_AcceptsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 0 holds the return value for the handler.
                RaiseEvent disp__Average_AcceptsCompleted(Me, New disp__Average_AcceptsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameters are named sDate and eDate here rather than dateS and dateE, and those names
        ''' become the request's element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/call_Error_Manager__Pull_Errors", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Pull_Errors(ByRef Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String) As String
            ' Sends Er, sDate, eDate, sCode, Per in declaration order.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per})
            ' Er, the only ByRef, is at index 1.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Nothing as userState.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String)
            Me.call_Error_Manager__Pull_ErrorsAsync(Er, sDate, eDate, sCode, Per, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form; Er is ByVal, so its returned value is read from the event args.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Pull_ErrorsAsync(ByVal Er As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sCode As String, ByVal Per As String, ByVal userState As Object)
            If (Me.call_Error_Manager__Pull_ErrorsOperationCompleted Is Nothing) Then
                Me.call_Error_Manager__Pull_ErrorsOperationCompleted = AddressOf Me.Oncall_Error_Manager__Pull_ErrorsOperationCompleted
            End If
            ' Starts the request and returns without waiting.
            Me.InvokeAsync("call_Error_Manager__Pull_Errors", New Object() {Er, sDate, eDate, sCode, Per}, Me.call_Error_Manager__Pull_ErrorsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback for Pull_Errors completions.
        ''' </summary>
        Private Sub Oncall_Error_Manager__Pull_ErrorsOperationCompleted(ByVal arg As Object)
            If (Not (Me.call_Error_Manager__Pull_ErrorsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the results for handlers of call_Error_Manager__Pull_ErrorsCompleted.
                RaiseEvent call_Error_Manager__Pull_ErrorsCompleted(Me, New call_Error_Manager__Pull_ErrorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has two ByRef parameters, Er and sBox, both overwritten from the reply; iRef is input
        ''' only.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/call_Error_Manager__Save_Notes", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function call_Error_Manager__Save_Notes(ByRef Er As String, ByVal sCode As String, ByRef sBox As String, ByVal iRef As String) As String
            ' The array follows the signature: Er, sCode, sBox, iRef.
            Dim results() As Object = Me.Invoke("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef})
            ' ByRef values follow the return value in declaration order, so Er, the first ByRef,
            ' is at index 1.
            Er = CType(results(1),String)
            ' sBox, the second ByRef, is at index 2; for a reply {r, e, b}, Er becomes e, sBox
            ' becomes b and r is returned.
            sBox = CType(results(2),String)
            ' If Invoke throws, neither Er nor sBox has been changed, since both assignments come
            ' after the call.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that also takes a userState, passing Nothing, so concurrent
        ''' calls are allowed but indistinguishable to handlers.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String)
            Me.call_Error_Manager__Save_NotesAsync(Er, sCode, sBox, iRef, Nothing)
        End Sub
        
    End Class
    
End Namespace
