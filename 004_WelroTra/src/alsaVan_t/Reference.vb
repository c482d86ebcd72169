' Service1 calls remote SOAP operations over HTTP and returns their replies as strings, Booleans
' or integers. Each operation has a blocking function and a pair of ...Async overloads. The
' blocking function passes the operation name and an argument array, in wire order, to Invoke and
' casts the returned array. The ...Async path caches a callback delegate, calls InvokeAsync, and
' later converts the base class's InvokeCompletedEventArgs into a typed ...CompletedEventArgs that
' is raised only when the event has handlers. Those event-args classes keep the raw results array
' and rethrow any stored error or cancellation before a value is read.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_t

    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Fire-and-forget form: forwards with a Nothing userState, so handlers of
        ''' times_Prog_Machines_HeadersCompleted get Nothing in UserState and cannot tell concurrent
        ''' calls apart by it.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_Prog_Machines_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub

        ''' <summary>
        ''' The userState object travels untouched to the completion event and is also the key
        ''' CancelAsync uses to cancel this particular call.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and kept in the
            ' field, so later calls for this operation reuse the same delegate.
            If (Me.times_Prog_Machines_HeadersOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_HeadersOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_HeadersOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply arrives later through the cached callback,
            ' and the array order sCode, sCodeID must match the operation's parameter order on the
            ' wire.
            Me.InvokeAsync("times_Prog_Machines_Headers", New Object() {sCode, sCodeID}, Me.times_Prog_Machines_HeadersOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base protocol class when the
        ''' asynchronous request finishes, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_HeadersOperationCompleted(ByVal arg As Object)
            ' The delegate field behind the completed event is Nothing when no handler is
            ' attached. In that case the reply, including any error, is dropped silently.
            If (Not (Me.times_Prog_Machines_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass straight through. Reading the typed
                ' Result later throws if Error is set or Cancelled is true.
                RaiseEvent times_Prog_Machines_HeadersCompleted(Me, New times_Prog_Machines_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Document/literal with wrapped parameters: the request is one element named after the
        ''' operation, with sCode, sCodeID and sMach as child elements in the request namespace, and
        ''' the SOAPAction header carries the first argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times_Prog_Machines_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Prog_Machines_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' Invoke blocks the calling thread until the reply arrives. A SOAP fault or a
            ' transport failure surfaces as an exception here rather than as a return value.
            Dim results() As Object = Me.Invoke("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach})
            ' Element 0 holds the operation's return value. CType yields Nothing if the reply
            ' carried no value and throws InvalidCastException if it is not a string.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Same three arguments as the blocking times_Prog_Machines_Load, started without a
        ''' userState.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            Me.times_Prog_Machines_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub

        ''' <summary>
        ''' sMach is sent third. Reordering the array would send the values under the wrong element
        ''' names, because the names come from position.
        ''' </summary>
        Public Overloads Sub times_Prog_Machines_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            ' The null check means only the first call assigns the delegate. Later calls skip
            ' straight to InvokeAsync.
            If (Me.times_Prog_Machines_LoadOperationCompleted Is Nothing) Then
                Me.times_Prog_Machines_LoadOperationCompleted = AddressOf Me.Ontimes_Prog_Machines_LoadOperationCompleted
            End If
            Me.InvokeAsync("times_Prog_Machines_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Prog_Machines_LoadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when the times_Prog_Machines_Load request completes and hands the reply to the
        ''' typed event only if someone subscribed.
        ''' </summary>
        Private Sub Ontimes_Prog_Machines_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Prog_Machines_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the whole Results array. For this operation only element 0,
                ' the returned string, is expected.
                RaiseEvent times_Prog_Machines_LoadCompleted(Me, New times_Prog_Machines_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same wrapped document/literal binding as the other operations. Only the SOAPAction and
        ''' the operation name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times_Tran_Programming_Headers", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Two arguments, sCode and sCodeID, sent in that order.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Headers", New Object() {sCode, sCodeID})
            ' The string reply is returned as is, with no parsing or validation in this method.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Delegates to the overload below with a Nothing userState.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_Tran_Programming_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub

        ''' <summary>
        ''' Starts times_Tran_Programming_Headers without blocking. The outcome is reported only
        ''' through times_Tran_Programming_HeadersCompleted.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_HeadersOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_HeadersOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_HeadersOperationCompleted
            End If
            ' The name string must equal the name of the method carrying the matching
            ' SoapDocumentMethod attribute, because the base class uses that method's metadata to
            ' build the request.
            Me.InvokeAsync("times_Tran_Programming_Headers", New Object() {sCode, sCodeID}, Me.times_Tran_Programming_HeadersOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for times_Tran_Programming_Headers. Without subscribers it does
        ''' nothing.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_HeadersCompleted(Me, New times_Tran_Programming_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the same three arguments as times_Prog_Machines_Load but calls a different remote
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times_Tran_Programming_Load", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String) As String
            ' sCode, sCodeID and sMach map to array positions 0, 1 and 2.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Shorthand overload with no userState to correlate or cancel later.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String)
            Me.times_Tran_Programming_LoadAsync(sCode, sCodeID, sMach, Nothing)
        End Sub

        ''' <summary>
        ''' Each call issues a separate request. Nothing here prevents two overlapping loads, so use
        ''' distinct userState objects when calls may overlap.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sMach As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_LoadOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_LoadOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_LoadOperationCompleted
            End If
            Me.InvokeAsync("times_Tran_Programming_Load", New Object() {sCode, sCodeID, sMach}, Me.times_Tran_Programming_LoadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Converts the finished times_Tran_Programming_Load call into its typed event.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_LoadCompleted(Me, New times_Tran_Programming_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Four wrapped parameters: sCode, sCodeID, sTitle and sData, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times_Tran_Programming_Update", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String) As String
            ' For example, with sTitle "A" and sData "B" the array is {sCode, sCodeID, "A", "B"}.
            ' Swapping the last two would send "A" as sData.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData})
            ' The update returns a string rather than a Boolean. Its meaning is defined by the
            ' remote side.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes all four values through with a Nothing userState.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String)
            Me.times_Tran_Programming_UpdateAsync(sCode, sCodeID, sTitle, sData, Nothing)
        End Sub

        ''' <summary>
        ''' sTitle and sData keep their positions 2 and 3 in the asynchronous request too, matching
        ''' the blocking call.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sTitle As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_UpdateOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_UpdateOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_UpdateOperationCompleted
            End If
            Me.InvokeAsync("times_Tran_Programming_Update", New Object() {sCode, sCodeID, sTitle, sData}, Me.times_Tran_Programming_UpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raised only when a handler exists, so an unobserved failed update goes unnoticed.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_UpdateCompleted(Me, New times_Tran_Programming_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation returns a Boolean rather than a string, so callers test the result
        ''' instead of parsing text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times_Tran_Programming_Add", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            ' sData is the third argument. There is no sTitle here, unlike the update operation.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData})
            ' CType(Nothing, Boolean) gives False, so a reply with no value reads the same as an
            ' explicit False.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Tran_Programming_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub

        ''' <summary>
        ''' The Boolean result is reached only through the completed event's args in this
        ''' asynchronous form.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_AddOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_AddOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_AddOperationCompleted
            End If
            Me.InvokeAsync("times_Tran_Programming_Add", New Object() {sCode, sCodeID, sData}, Me.times_Tran_Programming_AddOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for times_Tran_Programming_Add. It ignores the reply when no handler
        ''' is attached.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_AddCompleted(Me, New times_Tran_Programming_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Delete identifies its target by sKey and, like Add, reports a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times_Tran_Programming_Delete", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times_Tran_Programming_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String) As Boolean
            ' Arguments in order: sCode, sCodeID, sKey.
            Dim results() As Object = Me.Invoke("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey})
            ' As with Add, a missing value converts to False rather than throwing.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Shorthand overload without a userState.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String)
            Me.times_Tran_Programming_DeleteAsync(sCode, sCodeID, sKey, Nothing)
        End Sub

        ''' <summary>
        ''' sKey is sent third, matching the blocking times_Tran_Programming_Delete.
        ''' </summary>
        Public Overloads Sub times_Tran_Programming_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sKey As String, ByVal userState As Object)
            If (Me.times_Tran_Programming_DeleteOperationCompleted Is Nothing) Then
                Me.times_Tran_Programming_DeleteOperationCompleted = AddressOf Me.Ontimes_Tran_Programming_DeleteOperationCompleted
            End If
            Me.InvokeAsync("times_Tran_Programming_Delete", New Object() {sCode, sCodeID, sKey}, Me.times_Tran_Programming_DeleteOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for times_Tran_Programming_Delete. It dispatches only when there are
        ''' subscribers.
        ''' </summary>
        Private Sub Ontimes_Tran_Programming_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Tran_Programming_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Tran_Programming_DeleteCompleted(Me, New times_Tran_Programming_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' sErr is ByRef: its incoming value is sent in the request and is replaced by the value
        ''' the reply returns for it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times__PricingProfiles__Load_Titles", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times__PricingProfiles__Load_Titles(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String) As String
            ' sErr sits at position 2 of the request array, between sCodeID and the end, because
            ' the parameter order on the wire follows the declaration.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr})
            ' The reply array puts the return value at 0 and out/ref values after it, so
            ' results(1) is the echoed sErr. It is assigned before the return so the caller sees
            ' it as soon as the function returns.
            sErr = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Here sErr is ByVal, so the caller's variable is never updated. Its value is only sent in
        ''' the request.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String)
            Me.times__PricingProfiles__Load_TitlesAsync(sCode, sCodeID, sErr, Nothing)
        End Sub

        ''' <summary>
        ''' The returned sErr, if any, stays inside the Results array handed to the completed event.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_TitlesAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal userState As Object)
            If (Me.times__PricingProfiles__Load_TitlesOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_TitlesOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_TitlesOperationCompleted
            End If
            ' sErr is packed at index 2 exactly as in the blocking call, so both paths send the
            ' same request shape.
            Me.InvokeAsync("times__PricingProfiles__Load_Titles", New Object() {sCode, sCodeID, sErr}, Me.times__PricingProfiles__Load_TitlesOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for times__PricingProfiles__Load_Titles. It passes the full Results
        ''' array, including the sErr slot, to the typed args.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__Load_TitlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__Load_TitlesCompleted(Me, New times__PricingProfiles__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' iID follows the ByRef sErr, so an integer comes after the string error slot in the
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times__PricingProfiles__Load_Data", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times__PricingProfiles__Load_Data(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer) As String
            ' Request layout: {sCode, sCodeID, sErr, iID}, at indices 0 to 3.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID})
            ' Same reply layout as Load_Titles: element 1 carries the updated sErr back into the
            ' caller's variable.
            sErr = CType(results(1), String)
            ' The data string comes from element 0. If the remote side reports a problem only
            ' through sErr, this may still be Nothing or empty, so check sErr too.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' iID is passed by value and forwarded with a Nothing userState.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer)
            Me.times__PricingProfiles__Load_DataAsync(sCode, sCodeID, sErr, iID, Nothing)
        End Sub

        ''' <summary>
        ''' sErr travels as a plain value in this asynchronous form, as in the other asynchronous
        ''' PricingProfiles calls.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__Load_DataAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal userState As Object)
            If (Me.times__PricingProfiles__Load_DataOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__Load_DataOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__Load_DataOperationCompleted
            End If
            Me.InvokeAsync("times__PricingProfiles__Load_Data", New Object() {sCode, sCodeID, sErr, iID}, Me.times__PricingProfiles__Load_DataOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for times__PricingProfiles__Load_Data.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__Load_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__Load_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__Load_DataCompleted(Me, New times__PricingProfiles__Load_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Ten parameters, with sErr ByRef and an Integer result. Every call must supply all of
        ''' them in this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.example/pserv/times__PricingProfiles__Update", RequestNamespace:="http://ws.example/pserv/", ResponseNamespace:="http://ws.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function times__PricingProfiles__Update(ByVal sCode As String, ByVal sCodeID As String, ByRef sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String) As Integer
            ' Index map for the request: 0 sCode, 1 sCodeID, 2 sErr, 3 iID, 4 sTC_Range, 5 sDiff,
            ' 6 sPro, 7 sCodes, 8 sCCode, 9 sMachine.
            Dim results() As Object = Me.Invoke("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine})
            ' The updated sErr is copied back from element 1 before the integer result is
            ' returned.
            sErr = CType(results(1), String)
            ' CType(Nothing, Integer) yields 0, so an empty return value reads as 0 rather than
            ' raising an error.
            Return CType(results(0), Integer)
        End Function

        ''' <summary>
        ''' Forwards all ten values with a Nothing userState.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String)
            Me.times__PricingProfiles__UpdateAsync(sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine, Nothing)
        End Sub

        ''' <summary>
        ''' The array must keep the same ten-slot order as the blocking version, or the values reach
        ''' the wrong named parameters.
        ''' </summary>
        Public Overloads Sub times__PricingProfiles__UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sErr As String, ByVal iID As Integer, ByVal sTC_Range As String, ByVal sDiff As String, ByVal sPro As String, ByVal sCodes As String, ByVal sCCode As String, ByVal sMachine As String, ByVal userState As Object)
            If (Me.times__PricingProfiles__UpdateOperationCompleted Is Nothing) Then
                Me.times__PricingProfiles__UpdateOperationCompleted = AddressOf Me.Ontimes__PricingProfiles__UpdateOperationCompleted
            End If
            Me.InvokeAsync("times__PricingProfiles__Update", New Object() {sCode, sCodeID, sErr, iID, sTC_Range, sDiff, sPro, sCodes, sCCode, sMachine}, Me.times__PricingProfiles__UpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for times__PricingProfiles__Update. The Integer result and the
        ''' returned sErr stay in the Results array.
        ''' </summary>
        Private Sub Ontimes__PricingProfiles__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times__PricingProfiles__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times__PricingProfiles__UpdateCompleted(Me, New times__PricingProfiles__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Shadows hides the base CancelAsync but only forwards to it. Cancellation finds the
        ''' pending call by the userState given to the ...Async overload.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether a URL points at this machine on a port of 1024 or above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing or empty url returns False before the Uri constructor runs, because that
            ' constructor would throw on them.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' A relative or malformed string still throws UriFormatException here, since only
            ' Nothing and empty are screened out above.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. For example, host "LOCALHOST" on port 8080 gives True
            ' because the host compare ignores case, while the same host on port 80 gives False.
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Typed completion data for per_Acc_Info_Update: a single string result stored at element 0 of
    ''' the reply array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class per_Acc_Info_UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw reply values in wire order: the return value first, then any out/ref values.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend restricts construction to this assembly. Error, cancellation and user state go to
        ''' the base class, and only the array is kept here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading Result before checking Error or Cancelled is allowed, but the getter throws in
        ''' those cases.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or InvalidOperationException when it was cancelled, so a bad
                ' reply is never read as a value.
                Me.RaiseExceptionIfNecessary()
                ' Element 0 is the string return value. A failed call never reaches this cast
                ' because of the check above.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed completion data for per__Check_Login. Its Result is a string taken from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class per__Check_LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the reply array handed over by the completion handler.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Rethrows the stored failure first, then returns element 0 as a string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed completion data for per__Check_UserName, whose result is a Boolean rather than a
    ''' string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class per__Check_UserNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply array. Element 0 is expected to hold a Boolean.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Like the other Result properties, this one throws on error or cancellation before
        ''' reading.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary()
                ' A Nothing element converts to False, so a missing value and an explicit False
                ' look the same.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed completion data for per__Skill_Set_Load, which also carries a Boolean result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class per__Skill_Set_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply array, with the Boolean at element 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The error and cancellation check comes first. Only then is element 0 cast.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed completion data for Report__Today: one string result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Report__TodayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply array, with the string at element 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws on a failed or cancelled call. Otherwise it returns the string reply, or Nothing
        ''' if the reply carried none.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Typed completion data for per__adv_WU_Update: one string result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class per__adv_WU_UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply array from the finished call.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Error and cancellation are checked on each read, not once at construction.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data with two values: the return string at element 0 and sBox at element 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class per__adv_Evaluations_AddCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Two-element reply array: index 0 is the return value and index 1 is sBox.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The array comes from the base class's InvokeCompletedEventArgs.Results without any
        ''' reshaping.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The operation's main string return value, from element 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' sBox reads element 1 and applies the same error and cancellation check as Result, so
        ''' either property throws on a failed call.
        ''' </summary>
        Public ReadOnly Property sBox() As String
            Get
                Me.RaiseExceptionIfNecessary()
                ' Index 1 follows the return value at index 0. A reply array of only one element
                ' would make this read throw IndexOutOfRangeException.
                Return CType(Me.results(1), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same two-value shape as the Add args above: Result at 0 and sBox at 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class per__adv_Evaluations_LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the return value and sBox, in that order.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' String result at element 0, guarded by the error check.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' Second reply value, read from element 1.
        ''' </summary>
        Public ReadOnly Property sBox() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(1), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-value completion data for Request_Report_per__adv_Evaluations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Request_Report_per__adv_EvaluationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply array: the return string, then sBox.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Checks for failure or cancellation, then returns element 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' sBox is the out value at element 1.
        ''' </summary>
        Public ReadOnly Property sBox() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(1), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Two-value completion data for Request_Report_per__adv_Group_Evaluations, laid out like the
    ''' class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Request_Report_per__adv_Group_EvaluationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Reply array: the return string, then sBox.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Main string result from element 0, after the error check.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property

        ''' <summary>
        ''' The sBox value from element 1, after the same guard as Result.
        ''' </summary>
        Public ReadOnly Property sBox() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(1), String)
            End Get
        End Property
    End Class

End Namespace
