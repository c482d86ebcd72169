' Client-side proxy methods for a SOAP web service, plus the event-argument types that carry
' results back from its asynchronous calls. Each remote operation has three entry points. The
' blocking method calls Invoke and casts the first returned value. The Async overloads call
' InvokeAsync and lazily cache a completion delegate in a field. The private On…OperationCompleted
' handler turns the library's InvokeCompletedEventArgs into a typed …CompletedEventArgs and raises
' the matching event. Each typed args class keeps the raw results array and rethrows any call
' error or cancellation when a result property is read. Option Strict Off permits implicit
' narrowing and late binding here, though every result conversion below is written out with CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the asynchronous Billable_Accounts__Load__v2 call. InvokeAsync
        ''' posts it with an InvokeCompletedEventArgs holding the response values, any error, the
        ''' cancelled flag and the caller's userState.
        ''' </summary>
        Private Sub OnBillable_Accounts__Load__v2OperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field so that no args object is built when nothing is
            ' subscribed. With no handlers the result, including any error, is simply dropped.
            If (Not (Me.Billable_Accounts__Load__v2CompletedEvent) Is Nothing) Then
                ' The callback signature takes Object, so the argument is cast back to the type
                ' InvokeAsync actually passes.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four parts are forwarded unchanged, so a handler sees the same userState
                ' that was given to the Async call that started this operation.
                RaiseEvent Billable_Accounts__Load__v2Completed(Me, New Billable_Accounts__Load__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped binding: the request is one element named after the operation,
        ''' with one child element per parameter named after that parameter. Renaming a parameter
        ''' here therefore changes the XML sent, not just the Visual Basic signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.dispatch-services.example/pulsar/actions/Billable_Location_800__Load", RequestNamespace:="http://ws.dispatch-services.example/pulsar/actions/", ResponseNamespace:="http://ws.dispatch-services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Location_800__Load(ByVal sCode As String) As String
            ' Blocking call. The string must match this method's own name, because the protocol
            ' finds the SOAP metadata for the call by that name. The argument array order must
            ' match the parameter order.
            Dim results() As Object = Me.Invoke("Billable_Location_800__Load", New Object() {sCode})
            ' Element 0 of the response array is the operation's return value; any out values
            ' would follow at index 1 and up.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload: passes Nothing as userState, so the completion handler cannot tell
        ''' this call apart from others by state.
        ''' </summary>
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String)
            Me.Billable_Location_800__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller's userState is returned in the completed event's UserState and is also the
        ''' key CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate is created once and cached in the field, so every later call reuses the
            ' same callback instance instead of allocating a new one.
            If (Me.Billable_Location_800__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Location_800__LoadOperationCompleted = AddressOf Me.OnBillable_Location_800__LoadOperationCompleted
            End If
            ' Returns without waiting. The response, or the failure, is delivered later through
            ' the cached callback, which raises Billable_Location_800__LoadCompleted.
            Me.InvokeAsync("Billable_Location_800__Load", New Object() {sCode}, Me.Billable_Location_800__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other completion callbacks: it raises the event only if handlers are
        ''' attached, and wraps the raw results in the operation-specific args type.
        ''' </summary>
        Private Sub OnBillable_Location_800__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Location_800__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Location_800__LoadCompleted(Me, New Billable_Location_800__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four parameters are sent as four child elements in declaration order. Call_ID is a Long,
        ''' so it is serialized as a 64-bit integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.dispatch-services.example/pulsar/actions/Change_Call__Add_Notes", RequestNamespace:="http://ws.dispatch-services.example/pulsar/actions/", ResponseNamespace:="http://ws.dispatch-services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String) As Boolean
            ' For example, Change_Call__Add_Notes("k", 42, "text", "me") sends {"k", 42, "text",
            ' "me"}; swapping entries here would send values under the wrong element names.
            Dim results() As Object = Me.Invoke("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner})
            ' The service's boolean answer is unboxed from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with no userState.
        ''' </summary>
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String)
            Me.Change_Call__Add_NotesAsync(sCode, Call_ID, sNotes, sOwner, Nothing)
        End Sub
        
        ''' <summary>
        ''' A change to the argument list must be made in both Async overloads and in the blocking
        ''' method, or the three entry points will send different requests.
        ''' </summary>
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String, ByVal userState As Object)
            If (Me.Change_Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__Add_NotesOperationCompleted = AddressOf Me.OnChange_Call__Add_NotesOperationCompleted
            End If
            ' The completion flows to OnChange_Call__Add_NotesOperationCompleted, which raises
            ' Change_Call__Add_NotesCompleted.
            Me.InvokeAsync("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner}, Me.Change_Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the library completion data into Change_Call__Add_NotesCompletedEventArgs,
        ''' whose Result rethrows a stored error instead of returning a value.
        ''' </summary>
        Private Sub OnChange_Call__Add_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__Add_NotesCompleted(Me, New Change_Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five values travel in this request; iBilling is an Integer and is sent as a 32-bit
        ''' value, distinct from the 64-bit Call_ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.dispatch-services.example/pulsar/actions/Change_Call__TUpdate", RequestNamespace:="http://ws.dispatch-services.example/pulsar/actions/", ResponseNamespace:="http://ws.dispatch-services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__TUpdate(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer) As Boolean
            ' Argument order mirrors the parameter list: code, call id, dispatch center,
            ' dispatched-by, billing.
            Dim results() As Object = Me.Invoke("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Nothing as userState; suitable when only one such call is outstanding or the handler
        ''' does not need to match responses to requests.
        ''' </summary>
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer)
            Me.Change_Call__TUpdateAsync(sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the operation without blocking; the cached delegate below is shared by every
        ''' Change_Call__TUpdate async call on this instance.
        ''' </summary>
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer, ByVal userState As Object)
            If (Me.Change_Call__TUpdateOperationCompleted Is Nothing) Then
                Me.Change_Call__TUpdateOperationCompleted = AddressOf Me.OnChange_Call__TUpdateOperationCompleted
            End If
            ' The completed event reports the same five-argument call; the arguments themselves
            ' are not echoed back, so a caller that needs them should carry them in userState.
            Me.InvokeAsync("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling}, Me.Change_Call__TUpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Change_Call__TUpdateCompleted only when a handler is attached, passing the cast
        ''' completion data through unchanged.
        ''' </summary>
        Private Sub OnChange_Call__TUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__TUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__TUpdateCompleted(Me, New Change_Call__TUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike Change_Call__Add_Notes, this operation returns a String and takes the id as lID
        ''' with no owner argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.dispatch-services.example/pulsar/actions/Change_Call__Notes", RequestNamespace:="http://ws.dispatch-services.example/pulsar/actions/", ResponseNamespace:="http://ws.dispatch-services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Notes(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String) As String
            ' Three elements are sent, in the order code, lID, notes.
            Dim results() As Object = Me.Invoke("Change_Call__Notes", New Object() {sCode, lID, sNotes})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the four-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String)
            Me.Change_Call__NotesAsync(sCode, lID, sNotes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion delegate on first use, then issues the request
        ''' asynchronously.
        ''' </summary>
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String, ByVal userState As Object)
            If (Me.Change_Call__NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__NotesOperationCompleted = AddressOf Me.OnChange_Call__NotesOperationCompleted
            End If
            Me.InvokeAsync("Change_Call__Notes", New Object() {sCode, lID, sNotes}, Me.Change_Call__NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for Change_Call__Notes; the string reply becomes available through the
        ''' args Result after error checks.
        ''' </summary>
        Private Sub OnChange_Call__NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__NotesCompleted(Me, New Change_Call__NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oLocID is declared as Single, so it is serialized as a float; fractional or very large
        ''' ids follow single-precision rounding before they are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.dispatch-services.example/pulsar/actions/AddNew__Admin_Area__GetData", RequestNamespace:="http://ws.dispatch-services.example/pulsar/actions/", ResponseNamespace:="http://ws.dispatch-services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNew__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            ' sWhat is sent between the code and the location value, matching the declared order.
            Dim results() As Object = Me.Invoke("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState through to the full overload.
        ''' </summary>
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            Me.AddNew__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate on the first async call, then reuses it for later ones.
        ''' </summary>
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.AddNew__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.AddNew__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnAddNew__Admin_Area__GetDataOperationCompleted
            End If
            Me.InvokeAsync("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.AddNew__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AddNew__Admin_Area__GetDataCompleted with the string result, error and cancel
        ''' flag from the finished request.
        ''' </summary>
        Private Sub OnAddNew__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNew__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNew__Admin_Area__GetDataCompleted(Me, New AddNew__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base protocol's CancelAsync is Protected; this Shadows member makes it Public. It
        ''' cancels the outstanding call started with the same userState object, and that call's
        ''' completed event then reports Cancelled, so reading its Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before any Uri is built, so a missing URL never reaches the
            ' constructor below.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the System.Uri constructor throw rather than
            ' return False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Completion args for Discount_Promotions__Load_All. It keeps the raw response array and
    ''' exposes its first element as a String. DebuggerStepThrough makes the debugger step over
    ''' these members, and DesignerCategory("code") opens the class as code rather than in a
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Discount_Promotions__Load_AllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw values from the finished call: the return value at index 0, then any out values.
        ''' The constructor stores this array as given.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion callbacks,
        ''' constructs these args. The base class records exception, cancelled and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when the
        ''' call failed, or an InvalidOperationException when it was cancelled. Results(0) is read
        ''' only when neither applies.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for CC__Check; the single value of interest is the String at index 0 of the
    ''' response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CC__CheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result rethrows a failed call's error before touching the array, so handlers
        ''' should check Error or Cancelled first, or catch the exception.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for CC__Login, exposing a String result taken from the first response value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CC__LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guards with RaiseExceptionIfNecessary, then casts element 0 to String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for CC__Approve, whose result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CC__ApproveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Element 0 is unboxed to Boolean only after the error and cancel checks pass.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for CC__Decline; the same shape as CC__Approve, with a Boolean result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CC__DeclineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws for a failed or cancelled call; otherwise returns the service's Boolean from
        ''' index 0.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for CC__Approve_v2. Its result type matches the first approve operation, a
    ''' Boolean at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CC__Approve_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The error check comes first, so a faulted call never reaches the cast.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for CC__Decline_v2, holding a Boolean reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CC__Decline_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guarded read as the other Boolean args: check, then unbox results(0).
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for App_Tracker__Insert; the service answers with a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class App_Tracker__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The Boolean is valid only when the call neither failed nor was cancelled; otherwise this
        ''' getter throws.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Pull_Range, carrying a String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Pull_RangeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Guarded read of the String at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Pull_Range_v2; the result is again a String at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Pull_Range_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Error and cancel checks precede the cast of the first response value.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Load, with a String result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws on error or cancel; otherwise returns element 0 as String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Load_v2, exposing the String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same guarded access: RaiseExceptionIfNecessary, then results(0).
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Load_Totals, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_TotalsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The first response value is read only after confirming that the call succeeded.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Load_Totals__By_date, with a String result at index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_Totals__By_dateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Rethrows any stored error before casting the first element.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Load_Totals__By_date__v3; one String result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_Totals__By_date__v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A guarded read, as in the other args classes: an error or cancel throws; otherwise it
        ''' returns results(0) as String.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Punch_Points__Insert. This result is a Long, not a Boolean or String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unboxes element 0 to a 64-bit Long once the call is known to have succeeded.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Load_Personnel_SEC_Ver_3. The response carries two values: the return
    ''' value at index 0 and a second value at index 1, exposed as ER.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load_Personnel_SEC_Ver_3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The main String return value from index 0, guarded by the error and cancel check.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads index 1, the value that follows the return value in the response, typically an out
        ''' value of the operation. It is guarded by the same check, so a failed call throws here
        ''' too.
        ''' </summary>
        Public ReadOnly Property ER() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Load_Personnel_SEC_Ver_4; like Ver_3, it exposes both the return String
    ''' and the second response value, ER.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load_Personnel_SEC_Ver_4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' ER reads the second array element after the same guard as Result; with a one-element
        ''' array this index would be out of range.
        ''' </summary>
        Public ReadOnly Property ER() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Closeout__Dispatch__Insert, whose result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Closeout__Dispatch__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws for a faulted or cancelled call; otherwise unboxes results(0) to Boolean.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for pulsar_account__Signup, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pulsar_account__SignupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The String at index 0 is returned only when the call completed normally.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for Event_Log__Add_New; the service replies with a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Event_Log__Add_NewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' RaiseExceptionIfNecessary runs first, so a failed call never returns a default False
        ''' from here.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for GPS__Keys__Insert; the reply is a Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GPS__Keys__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unboxes the first response value to Long after the error and cancel checks.
        ''' </summary>
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for GPS__Keys__Load, whose result is a byte array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GPS__Keys__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the array object stored in results(0) itself, so changes made to it by a handler
        ''' are visible to any other reader of this args instance.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion args for GPS__Keys__Is_Active, carrying a Boolean answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GPS__Keys__Is_ActiveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As with the other Boolean results, an error or cancellation is rethrown before element 0
        ''' is unboxed.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
