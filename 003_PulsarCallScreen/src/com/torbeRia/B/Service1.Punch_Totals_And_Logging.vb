' Part of the Service1 SOAP client that sends remote calls for punch-point totals and inserts,
' personnel lookups, dispatch closeout, account signup, e-mail submission, mini logging and
' complaint fetches, each wrapped as a document-literal request. Each operation follows the same
' pattern: a blocking method passes its arguments to Invoke and casts the first result, an Async
' overload defaults the user state to Nothing, a second Async overload sends the request through
' InvokeAsync with a cached completion delegate, and a private handler raises the matching
' Completed event. The only state these methods share is those cached delegate fields and the
' event backing fields.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the Punch_Points__Load_Totals async call; InvokeAsync runs it
        ''' with an InvokeCompletedEventArgs boxed as Object, through the context captured when the
        ''' call began, usually the UI thread in a forms app.
        ''' </summary>
        Private Sub OnPunch_Points__Load_TotalsOperationCompleted(ByVal arg As Object)
            ' VB stores an event's handlers in a hidden field named after the event plus "Event",
            ' so this test skips building the event args when nobody has subscribed, and the
            ' result is simply dropped.
            If (Not (Me.Punch_Points__Load_TotalsCompletedEvent) Is Nothing) Then
                ' The cast cannot fail here, because this method is only handed to InvokeAsync as
                ' its callback and InvokeAsync always passes InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged; a subscriber
                ' must check Error before reading the result, because Results holds no usable
                ' value when the call failed.
                RaiseEvent Punch_Points__Load_TotalsCompleted(Me, New Punch_Points__Load_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute supplies the SOAP action and the request and response namespaces, and
        ''' Wrapped means the parameters are serialized as child elements of one element named after
        ''' the operation, in declaration order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_Totals__By_date", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error. The object array must list the arguments in the same order as this method's
            ' parameters, because the serializer maps them by position.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd})
            ' results(0) holds the return value; with Option Strict Off, CType of a missing
            ' (Nothing) result to String gives Nothing rather than throwing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state, so a caller cannot tell
        ''' apart two overlapping calls made this way when their Completed events arrive.
        ''' </summary>
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_Totals__By_dateAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' The method name given to InvokeAsync is looked up on this class to find the synchronous
        ''' method's serialization metadata, so renaming Punch_Points__Load_Totals__By_date alone
        ''' would break this async path.
        ''' </summary>
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The callback delegate is created on the first async call and kept in a field, so
            ' later calls reuse the same delegate instead of allocating a new one.
            If (Me.Punch_Points__Load_Totals__By_dateOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_dateOperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_dateOperationCompleted
            End If
            ' InvokeAsync returns at once; the response or error comes back only through the
            ' callback, which later raises the Completed event with the userState given here.
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_dateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Punch_Points__Load_Totals__By_dateCompleted; the string result is read from the
        ''' event args' Results array, index 0 first.
        ''' </summary>
        Private Sub OnPunch_Points__Load_Totals__By_dateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__Load_Totals__By_dateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_Totals__By_dateCompleted(Me, New Punch_Points__Load_Totals__By_dateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-argument shape as the previous operation but a separate SOAP action, so the
        ''' server may answer it differently; the two must not be swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Load_Totals__By_date__v3", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date__v3(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Argument order sCode, dStart, dEnd must match the parameter list above; swapping the
            ' two dates would send the range reversed with no local check.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Defaults userState to Nothing and forwards to the full overload below.
        ''' </summary>
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_Totals__By_date__v3Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps its own cached delegate field, so starting this call never affects
        ''' the handler of the sibling operation.
        ''' </summary>
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            If (Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_date__v3OperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw InvokeCompletedEventArgs into the typed args for
        ''' Punch_Points__Load_Totals__By_date__v3Completed.
        ''' </summary>
        Private Sub OnPunch_Points__Load_Totals__By_date__v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__Load_Totals__By_date__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__Load_Totals__By_date__v3Completed(Me, New Punch_Points__Load_Totals__By_date__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Insert sends five values, with oPoints as Single, so a fractional point value such as
        ''' 2.5 goes over the wire as a float, while the reply is read as a 64-bit Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Punch_Points__Insert", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Insert(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String) As Long
            ' DT_Stamp goes through the XML serializer as a dateTime, so its Kind (local, UTC or
            ' unspecified) affects the text sent.
            Dim results() As Object = Me.Invoke("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID})
            ' If the reply carries no value, CType(Nothing, Long) yields 0 under VB conversion
            ' rules, so a 0 result can mean either an actual zero or an empty response.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Five-argument async form; userState becomes Nothing.
        ''' </summary>
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String)
            Me.Punch_Points__InsertAsync(sCode, DT_Stamp, oPoints, sReason, sPer_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnPunch_Points__InsertOperationCompleted the first time, then queues the
        ''' request without blocking the caller.
        ''' </summary>
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String, ByVal userState As Object)
            If (Me.Punch_Points__InsertOperationCompleted Is Nothing) Then
                Me.Punch_Points__InsertOperationCompleted = AddressOf Me.OnPunch_Points__InsertOperationCompleted
            End If
            Me.InvokeAsync("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID}, Me.Punch_Points__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion of Punch_Points__Insert to any subscriber; with no subscriber, the
        ''' returned Long is never seen.
        ''' </summary>
        Private Sub OnPunch_Points__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Punch_Points__InsertCompleted(Me, New Punch_Points__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ER is ByRef because the service returns it as a second output element alongside the main
        ''' result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load_Personnel_SEC_Ver_3", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_3(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' ER's current value is also sent in the request, so whatever the caller puts in it
            ' reaches the server before being overwritten.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER})
            ' results(1) holds the ByRef output and results(0) the return value; for example a
            ' response of {"data","err"} sets ER to "err" and returns "data".
            ER = CType(results(1),String)
            ' ER is assigned before the return, so the caller's variable is updated even though
            ' the return value is read afterwards.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async form takes ER ByVal, so the caller's variable is never updated; the output is
        ''' only reachable through the completed event args.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            Me.Load_Personnel_SEC_Ver_3Async(sCode, POB, ER, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy binding and InvokeAsync dispatch as the other operations, with ER sent as an
        ''' ordinary input value.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            If (Me.Load_Personnel_SEC_Ver_3OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_3OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_3OperationCompleted
            End If
            ' The three-element array mirrors the synchronous signature, including ER, so the
            ' request looks the same as from the blocking call.
            Me.InvokeAsync("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Both the return value and the ER output sit in invokeArgs.Results, at positions 0 and 1,
        ''' and are passed to Load_Personnel_SEC_Ver_3CompletedEventArgs as one array.
        ''' </summary>
        Private Sub OnLoad_Personnel_SEC_Ver_3OperationCompleted(ByVal arg As Object)
            If (Not (Me.Load_Personnel_SEC_Ver_3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load_Personnel_SEC_Ver_3Completed(Me, New Load_Personnel_SEC_Ver_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and ByRef ER as Load_Personnel_SEC_Ver_3, but a separate SOAP action and
        ''' operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load_Personnel_SEC_Ver_4", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_4(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' The operation name string must match this method's name exactly, or Invoke cannot
            ' find the serialization metadata.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER})
            ER = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Defaults userState to Nothing; as with version 3, ER here is input only.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            Me.Load_Personnel_SEC_Ver_4Async(sCode, POB, ER, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own delegate field, separate from the version 3 field, so both can be in flight
        ''' at once with separate handlers.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            If (Me.Load_Personnel_SEC_Ver_4OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_4OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_4OperationCompleted
            End If
            Me.InvokeAsync("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers Load_Personnel_SEC_Ver_4 completion, with the ER output at Results index 1.
        ''' </summary>
        Private Sub OnLoad_Personnel_SEC_Ver_4OperationCompleted(ByVal arg As Object)
            If (Not (Me.Load_Personnel_SEC_Ver_4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load_Personnel_SEC_Ver_4Completed(Me, New Load_Personnel_SEC_Ver_4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eight inputs of mixed types: oLoc_ID is Single, lCall_ID is Long, and iCall_Length and
        ''' iCall_Reason__Type are Integer. A caller passing a Double location id under Option
        ''' Strict Off is silently narrowed to Single.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Closeout__Dispatch__Insert", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Closeout__Dispatch__Insert(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer) As Boolean
            ' The array must keep all eight values in the declared order, because two Integer and
            ' three String parameters sit side by side and a swap would still serialize without
            ' error.
            Dim results() As Object = Me.Invoke("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type})
            ' An empty reply converts to False, the same as an explicit failure, under VB's CType
            ' rules for Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Eight-argument async form that forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer)
            Me.Closeout__Dispatch__InsertAsync(sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnCloseout__Dispatch__InsertOperationCompleted once, then sends the same
        ''' eight-value array asynchronously.
        ''' </summary>
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer, ByVal userState As Object)
            If (Me.Closeout__Dispatch__InsertOperationCompleted Is Nothing) Then
                Me.Closeout__Dispatch__InsertOperationCompleted = AddressOf Me.OnCloseout__Dispatch__InsertOperationCompleted
            End If
            ' The values are boxed into the array here, so the later serialization uses the values
            ' as they were at this call.
            Me.InvokeAsync("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type}, Me.Closeout__Dispatch__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Closeout__Dispatch__InsertCompleted; the Boolean result is inside the args'
        ''' Results array.
        ''' </summary>
        Private Sub OnCloseout__Dispatch__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Closeout__Dispatch__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Closeout__Dispatch__InsertCompleted(Me, New Closeout__Dispatch__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only input is sCode, sent as the single child of the wrapped request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/pulsar_account__Signup", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup(ByVal sCode As String) As String
            ' A one-element argument array, but still an array, because Invoke always takes
            ' parameters as Object().
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String)
            Me.pulsar_account__SignupAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches Onpulsar_account__SignupOperationCompleted on first use, then starts the request.
        ''' </summary>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            Me.InvokeAsync("pulsar_account__Signup", New Object() {sCode}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the Signup response to pulsar_account__SignupCompleted subscribers.
        ''' </summary>
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub because the operation has no return value, so the response only confirms that the
        ''' call finished or throws.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Email_Submit", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Email_Submit(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            ' The Invoke result array is discarded; a server fault still surfaces as an exception
            ' from this call.
            Me.Invoke("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML})
        End Sub
        
        ''' <summary>
        ''' Six-argument async form; Is_HTML is sent as a Boolean element.
        ''' </summary>
        Public Overloads Sub Email_SubmitAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            Me.Email_SubmitAsync(sCode, sTarget, sSubject, sBody, sFrom, Is_HTML, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate set-up; the completion args carry no result payload.
        ''' </summary>
        Public Overloads Sub Email_SubmitAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean, ByVal userState As Object)
            If (Me.Email_SubmitOperationCompleted Is Nothing) Then
                Me.Email_SubmitOperationCompleted = AddressOf Me.OnEmail_SubmitOperationCompleted
            End If
            ' Argument order must stay sCode, sTarget, sSubject, sBody, sFrom, Is_HTML, because
            ' four adjacent String values would serialize into the wrong elements if reordered.
            Me.InvokeAsync("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML}, Me.Email_SubmitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Email_Submit, with no result to carry.
        ''' </summary>
        Private Sub OnEmail_SubmitOperationCompleted(ByVal arg As Object)
            If (Not (Me.Email_SubmitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs and drops invokeArgs.Results, because a
                ' void operation has nothing to expose.
                RaiseEvent Email_SubmitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' P_Version is a Single, so a version such as 1.25 is sent as a float and may carry
        ''' rounding error in its last digits.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Logging__Mini_Save", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Save(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single) As String
            ' The four values go in declared order: code, user id, log text, version.
            Dim results() As Object = Me.Invoke("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single)
            Me.Logging__Mini_SaveAsync(sCode, User_ID, Action_Log, P_Version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnLogging__Mini_SaveOperationCompleted once and starts the save without waiting.
        ''' </summary>
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single, ByVal userState As Object)
            If (Me.Logging__Mini_SaveOperationCompleted Is Nothing) Then
                Me.Logging__Mini_SaveOperationCompleted = AddressOf Me.OnLogging__Mini_SaveOperationCompleted
            End If
            ' The string reply comes back later through Logging__Mini_SaveCompleted, not from this
            ' call.
            Me.InvokeAsync("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version}, Me.Logging__Mini_SaveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the reply in Logging__Mini_SaveCompletedEventArgs, including any Error set by a
        ''' fault or transport failure.
        ''' </summary>
        Private Sub OnLogging__Mini_SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logging__Mini_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logging__Mini_SaveCompleted(Me, New Logging__Mini_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one date, sent in the dateTime form used for the other Date parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Logging__Mini_Load", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Load(ByVal sCode As String, ByVal oDate As Date) As String
            ' A two-element argument array: sCode, then oDate.
            Dim results() As Object = Me.Invoke("Logging__Mini_Load", New Object() {sCode, oDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date)
            Me.Logging__Mini_LoadAsync(sCode, oDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the Logging__Mini_Load callback and queues the request.
        ''' </summary>
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date, ByVal userState As Object)
            If (Me.Logging__Mini_LoadOperationCompleted Is Nothing) Then
                Me.Logging__Mini_LoadOperationCompleted = AddressOf Me.OnLogging__Mini_LoadOperationCompleted
            End If
            Me.InvokeAsync("Logging__Mini_Load", New Object() {sCode, oDate}, Me.Logging__Mini_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Logging__Mini_LoadCompleted with the string result in the args' Results array.
        ''' </summary>
        Private Sub OnLogging__Mini_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logging__Mini_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logging__Mini_LoadCompleted(Me, New Logging__Mini_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dMonth, sLocs and oUse_Date are sent as given; no local code checks or normalizes them
        ''' before the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/complaint__Fetch", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean) As String
            ' The array order is sCode, dMonth, sLocs, oUse_Date, matching the parameters above.
            Dim results() As Object = Me.Invoke("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean)
            Me.complaint__FetchAsync(sCode, dMonth, sLocs, oUse_Date, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds Oncomplaint__FetchOperationCompleted on first use and starts the request.
        ''' </summary>
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean, ByVal userState As Object)
            If (Me.complaint__FetchOperationCompleted Is Nothing) Then
                Me.complaint__FetchOperationCompleted = AddressOf Me.Oncomplaint__FetchOperationCompleted
            End If
            Me.InvokeAsync("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date}, Me.complaint__FetchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the complaint__Fetch result to complaint__FetchCompleted handlers when any are
        ''' attached.
        ''' </summary>
        Private Sub Oncomplaint__FetchOperationCompleted(ByVal arg As Object)
            If (Not (Me.complaint__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent complaint__FetchCompleted(Me, New complaint__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an explicit start and end date instead of a month and flag, sent under its own
        ''' SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/complaint__Fetch_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String) As String
            ' oStart comes before oEnd in the array; the serializer does not check that the range
            ' is ordered.
            Dim results() As Object = Me.Invoke("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing to the full async overload.
        ''' </summary>
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String)
            Me.complaint__Fetch_v2Async(sCode, oStart, oEnd, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same async pattern: the delegate is cached in complaint__Fetch_v2OperationCompleted and
        ''' the request is queued.
        ''' </summary>
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.complaint__Fetch_v2OperationCompleted Is Nothing) Then
                Me.complaint__Fetch_v2OperationCompleted = AddressOf Me.Oncomplaint__Fetch_v2OperationCompleted
            End If
            ' Returns without waiting; the result arrives only through the bound completion
            ' callback.
            Me.InvokeAsync("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs}, Me.complaint__Fetch_v2OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
