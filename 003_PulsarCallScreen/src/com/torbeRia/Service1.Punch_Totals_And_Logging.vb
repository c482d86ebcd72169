' Exposes a set of remote SOAP operations as methods of the Service1 client, each built on the
' Invoke and InvokeAsync methods inherited from SoapHttpClientProtocol. Every operation follows
' one pattern. A blocking method sends its arguments as an object array and casts the returned
' array. A short Async overload forwards to a long one with a Nothing userState, and the long one
' lazily stores a callback delegate and starts InvokeAsync. When the call finishes, the private
' On...OperationCompleted handler wraps the InvokeCompletedEventArgs and raises that operation's
' Completed event, but only if a handler is attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the Punch_Points__Load_Totals call. InvokeAsync passes it an
        ''' InvokeCompletedEventArgs typed as Object, which must be cast back before its Results,
        ''' Error, Cancelled and UserState can be forwarded.
        ''' </summary>
        Private Sub OnPunch_Points__Load_TotalsOperationCompleted(ByVal arg As Object)
            ' The event's delegate field is Nothing while no handler is subscribed. In that case
            ' nothing is raised and the finished call's results are dropped, so a handler must be
            ' attached before the call completes.
            If (Not (Me.Punch_Points__Load_TotalsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled pass through unchanged, so a SOAP fault or transport failure
                ' shows up here in invokeArgs.Error, not as an exception from the Async method.
                RaiseEvent Punch_Points__Load_TotalsCompleted(Me, New Punch_Points__Load_TotalsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action URI is sent as the SOATorbeRia header and must match the one the server
        ''' declares. With Literal use and Wrapped style, the arguments travel inside one element
        ''' named after the operation, in the request namespace, and each child element takes its
        ''' parameter's name. Renaming sCode, dStart or dEnd therefore changes the XML the server
        ''' receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Punch_Points__Load_Totals__By_date", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Invoke finds the operation by this method's name, so the string must equal the
            ' method name exactly. The array must follow the declared parameter order, because
            ' each position is serialized as the matching child element. Faults and transport
            ' errors are thrown from here to the caller.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd})
            ' results holds the deserialized return value at index 0, followed by any ByRef
            ' parameters. This operation has none, so only index 0 is read.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState makes the Completed event carry Nothing as UserState, so
        ''' callers running several of these at once cannot tell their completions apart by state.
        ''' </summary>
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            Me.Punch_Points__Load_Totals__By_dateAsync(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Load_Totals__By_dateAsync(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The callback delegate is created on first use and kept in the field, so later calls
            ' on this instance reuse it instead of creating one per call.
            If (Me.Punch_Points__Load_Totals__By_dateOperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_dateOperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_dateOperationCompleted
            End If
            ' InvokeAsync returns at once. The result comes back through the callback on the
            ' synchronization context captured at this point, so on a UI thread the handlers run
            ' on that thread. A non-Nothing userState must differ from that of any call still
            ' pending on this instance.
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_dateOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_Totals__By_dateOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the completion is silently discarded, including any error.
            If (Not (Me.Punch_Points__Load_Totals__By_dateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation-specific args receive the raw Results array, so they are where the
                ' returned string is read on the async path.
                RaiseEvent Punch_Points__Load_Totals__By_dateCompleted(Me, New Punch_Points__Load_Totals__By_dateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and casts as Punch_Points__Load_Totals__By_date, but a distinct action
        ''' URI and operation element. The server tells the two apart only by these, so the name
        ''' strings must not be shared between them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Punch_Points__Load_Totals__By_date__v3", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load_Totals__By_date__v3(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' The name string here carries the __v3 suffix and must keep matching this method's
            ' name for Invoke to find its attribute.
            Dim results() As Object = Me.Invoke("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd})
            ' The deserializer has already produced the String at index 0, so this cast parses
            ' nothing itself.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards with Nothing as userState, like the other short overloads.
            Me.Punch_Points__Load_Totals__By_date__v3Async(sCode, dStart, dEnd, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__Load_Totals__By_date__v3Async(ByVal sCode As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' Lazy creation of this operation's own callback field, independent of the non-v3
            ' operation's field.
            If (Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted Is Nothing) Then
                Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted = AddressOf Me.OnPunch_Points__Load_Totals__By_date__v3OperationCompleted
            End If
            ' The arguments go in the same order as in the synchronous v3 call, so both paths
            ' produce the same request body.
            Me.InvokeAsync("Punch_Points__Load_Totals__By_date__v3", New Object() {sCode, dStart, dEnd}, Me.Punch_Points__Load_Totals__By_date__v3OperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__Load_Totals__By_date__v3OperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.Punch_Points__Load_Totals__By_date__v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion of the v3 call is reported only through its own v3 event, never
                ' through the non-v3 one.
                RaiseEvent Punch_Points__Load_Totals__By_date__v3Completed(Me, New Punch_Points__Load_Totals__By_date__v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long from the server. DT_Stamp is sent as an XML date-time and oPoints as a
        ''' single-precision float, so point values keep only about seven significant digits.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Punch_Points__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Insert(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String) As Long
            ' Five arguments in declared order. sCode, sReason and sPer_ID are all strings, so
            ' swapping them would compile and still send wrong values.
            Dim results() As Object = Me.Invoke("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID})
            ' Unboxes the Long at index 0. The async path leaves this value inside the event args
            ' instead.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String)
            ' Delegates to the overload below with no userState.
            Me.Punch_Points__InsertAsync(sCode, DT_Stamp, oPoints, sReason, sPer_ID, Nothing)
        End Sub
        
        Public Overloads Sub Punch_Points__InsertAsync(ByVal sCode As String, ByVal DT_Stamp As Date, ByVal oPoints As Single, ByVal sReason As String, ByVal sPer_ID As String, ByVal userState As Object)
            ' Creates the insert callback once per instance.
            If (Me.Punch_Points__InsertOperationCompleted Is Nothing) Then
                Me.Punch_Points__InsertOperationCompleted = AddressOf Me.OnPunch_Points__InsertOperationCompleted
            End If
            ' Starts the insert without blocking. Any server error is reported later through the
            ' Completed event, not thrown here.
            Me.InvokeAsync("Punch_Points__Insert", New Object() {sCode, DT_Stamp, oPoints, sReason, sPer_ID}, Me.Punch_Points__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnPunch_Points__InsertOperationCompleted(ByVal arg As Object)
            ' An unsubscribed insert completes with no notification, so the returned Long is lost.
            If (Not (Me.Punch_Points__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results for the handler, including the Long at index 0 when the
                ' call succeeded.
                RaiseEvent Punch_Points__InsertCompleted(Me, New Punch_Points__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ER travels both ways: its current value goes out in the request, and the server's value
        ''' comes back in the response and overwrites the caller's variable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Load_Personnel_SEC_Ver_3", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_3(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' ER is in the request array because a ByRef parameter is serialized as input as well
            ' as output.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER})
            ' Output parameters follow the return value, so ER is at index 1. It is assigned
            ' before the return, and if Invoke throws, ER keeps the caller's original value.
            ER = CType(results(1),String)
            ' The returned string is index 0, read after ER has been written back.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' ER is ByVal here, unlike the synchronous method. The returned value cannot reach the
        ''' caller's variable and comes back only through the Completed event's results.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            Me.Load_Personnel_SEC_Ver_3Async(sCode, POB, ER, Nothing)
        End Sub
        
        Public Overloads Sub Load_Personnel_SEC_Ver_3Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            ' Caches this operation's callback on first use.
            If (Me.Load_Personnel_SEC_Ver_3OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_3OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_3OperationCompleted
            End If
            ' ER is sent as an input just as in the synchronous call, but nothing writes it back
            ' here.
            Me.InvokeAsync("Load_Personnel_SEC_Ver_3", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_3OperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad_Personnel_SEC_Ver_3OperationCompleted(ByVal arg As Object)
            ' No handler means both the returned string and the returned ER are discarded.
            If (Not (Me.Load_Personnel_SEC_Ver_3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the returned string and ER in the same order as the synchronous
                ' results array.
                RaiseEvent Load_Personnel_SEC_Ver_3Completed(Me, New Load_Personnel_SEC_Ver_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ver_4 mirrors Ver_3 in its parameters and ER handling. Only the action URI and operation
        ''' name differ, so the server decides any difference in behavior.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Load_Personnel_SEC_Ver_4", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_4(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' ER is again included as input, in the third position.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER})
            ' Same index rule as Ver_3: results(1) is ER and results(0) is the returned string.
            ER = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing userState. ER is passed by value.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            Me.Load_Personnel_SEC_Ver_4Async(sCode, POB, ER, Nothing)
        End Sub
        
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            ' Lazily stores the Ver_4 callback, which is separate from the Ver_3 one.
            If (Me.Load_Personnel_SEC_Ver_4OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_4OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_4OperationCompleted
            End If
            ' Starts Ver_4 without blocking. The server's ER value returns only through the event.
            Me.InvokeAsync("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_4OperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad_Personnel_SEC_Ver_4OperationCompleted(ByVal arg As Object)
            ' Skips raising when no Ver_4 handler is attached.
            If (Not (Me.Load_Personnel_SEC_Ver_4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load_Personnel_SEC_Ver_4Completed(Me, New Load_Personnel_SEC_Ver_4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean. oLoc_ID is a Single, lCall_ID a Long, and iCall_Length and
        ''' iCall_Reason__Type are 32-bit Integers, which sets the XML schema type of each element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Closeout__Dispatch__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Closeout__Dispatch__Insert(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer) As Boolean
            ' Eight entries in declared order. sDispatched_By, sLocation and sCall_Reason are all
            ' strings, so reordering them would compile and still put values in the wrong
            ' elements.
            Dim results() As Object = Me.Invoke("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type})
            ' Unboxes the Boolean result at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer)
            ' Forwards all eight arguments unchanged with Nothing userState.
            Me.Closeout__Dispatch__InsertAsync(sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type, Nothing)
        End Sub
        
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer, ByVal userState As Object)
            ' Creates the closeout callback once per instance.
            If (Me.Closeout__Dispatch__InsertOperationCompleted Is Nothing) Then
                Me.Closeout__Dispatch__InsertOperationCompleted = AddressOf Me.OnCloseout__Dispatch__InsertOperationCompleted
            End If
            Me.InvokeAsync("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type}, Me.Closeout__Dispatch__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnCloseout__Dispatch__InsertOperationCompleted(ByVal arg As Object)
            ' A closeout that completes with no subscriber reports neither its Boolean nor its
            ' error.
            If (Not (Me.Closeout__Dispatch__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw results, including the Boolean at index 0, to the event args.
                RaiseEvent Closeout__Dispatch__InsertCompleted(Me, New Closeout__Dispatch__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and returns a string, so the request element has a single child.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/pulsar_account__Signup", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup(ByVal sCode As String) As String
            ' A one-element array is still required, because Invoke takes parameters only as an
            ' array.
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String)
            ' Forwards with Nothing userState.
            Me.pulsar_account__SignupAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String, ByVal userState As Object)
            ' Lazily stores the signup callback.
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            ' Starts the signup request without waiting for it.
            Me.InvokeAsync("pulsar_account__Signup", New Object() {sCode}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            ' With no subscriber the signup result is dropped.
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Email_Submit is a Sub, so the server returns no value and completion carries no results.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Email_Submit", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Email_Submit(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            ' The array returned by Invoke is ignored. Success is signalled only by the absence of
            ' an exception.
            Me.Invoke("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML})
        End Sub
        
        Public Overloads Sub Email_SubmitAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            ' Forwards the six arguments, including the Is_HTML flag, with Nothing userState.
            Me.Email_SubmitAsync(sCode, sTarget, sSubject, sBody, sFrom, Is_HTML, Nothing)
        End Sub
        
        Public Overloads Sub Email_SubmitAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean, ByVal userState As Object)
            ' Caches the email callback on first use.
            If (Me.Email_SubmitOperationCompleted Is Nothing) Then
                Me.Email_SubmitOperationCompleted = AddressOf Me.OnEmail_SubmitOperationCompleted
            End If
            ' Starts the submission. Failures surface only in the Completed event's Error.
            Me.InvokeAsync("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML}, Me.Email_SubmitOperationCompleted, userState)
        End Sub
        
        Private Sub OnEmail_SubmitOperationCompleted(ByVal arg As Object)
            ' Without a handler, a failed asynchronous submission goes unreported.
            If (Not (Me.Email_SubmitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value to pass, the handler builds a plain AsyncCompletedEventArgs
                ' with only Error, Cancelled and UserState, and never reads invokeArgs.Results.
                RaiseEvent Email_SubmitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' P_Version is the only floating-point argument, sent as a Single alongside the User_ID
        ''' and Action_Log strings. A string comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Logging__Mini_Save", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Save(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single) As String
            ' User_ID and Action_Log are both strings, so keeping their order in the array
            ' matters.
            Dim results() As Object = Me.Invoke("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version})
            ' The returned string is read from index 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single)
            ' Forwards with Nothing userState.
            Me.Logging__Mini_SaveAsync(sCode, User_ID, Action_Log, P_Version, Nothing)
        End Sub
        
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single, ByVal userState As Object)
            ' Creates the logging save callback once per instance.
            If (Me.Logging__Mini_SaveOperationCompleted Is Nothing) Then
                Me.Logging__Mini_SaveOperationCompleted = AddressOf Me.OnLogging__Mini_SaveOperationCompleted
            End If
            ' Starts the save without blocking the caller.
            Me.InvokeAsync("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version}, Me.Logging__Mini_SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogging__Mini_SaveOperationCompleted(ByVal arg As Object)
            ' Skips raising when nothing is subscribed.
            If (Not (Me.Logging__Mini_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results, holding the returned string, to the save event args.
                RaiseEvent Logging__Mini_SaveCompleted(Me, New Logging__Mini_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single Date. The default XML date-time form sends the full value, including its
        ''' time part, not only the day.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Logging__Mini_Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Load(ByVal sCode As String, ByVal oDate As Date) As String
            ' Two entries, sCode then oDate, in declared order.
            Dim results() As Object = Me.Invoke("Logging__Mini_Load", New Object() {sCode, oDate})
            ' Returns the string at index 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date)
            ' Forwards with Nothing userState.
            Me.Logging__Mini_LoadAsync(sCode, oDate, Nothing)
        End Sub
        
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date, ByVal userState As Object)
            ' Lazily stores the load callback.
            If (Me.Logging__Mini_LoadOperationCompleted Is Nothing) Then
                Me.Logging__Mini_LoadOperationCompleted = AddressOf Me.OnLogging__Mini_LoadOperationCompleted
            End If
            ' Starts the load request asynchronously.
            Me.InvokeAsync("Logging__Mini_Load", New Object() {sCode, oDate}, Me.Logging__Mini_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogging__Mini_LoadOperationCompleted(ByVal arg As Object)
            ' A load that completes with no handler attached is discarded.
            If (Not (Me.Logging__Mini_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results for the load event.
                RaiseEvent Logging__Mini_LoadCompleted(Me, New Logging__Mini_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one Date plus a Boolean oUse_Date, whereas complaint__Fetch_v2 below takes a start
        ''' and end Date with no flag. Switching operations therefore means changing the arguments,
        ''' not only the name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/complaint__Fetch", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean) As String
            ' sCode, dMonth, sLocs and oUse_Date go in declared order, one element each.
            Dim results() As Object = Me.Invoke("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date})
            ' Returns the string at index 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean)
            ' Forwards all four arguments with Nothing userState.
            Me.complaint__FetchAsync(sCode, dMonth, sLocs, oUse_Date, Nothing)
        End Sub
        
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean, ByVal userState As Object)
            ' Creates the complaint fetch callback once per instance.
            If (Me.complaint__FetchOperationCompleted Is Nothing) Then
                Me.complaint__FetchOperationCompleted = AddressOf Me.Oncomplaint__FetchOperationCompleted
            End If
            ' Starts the fetch. Its result reaches callers only through the Completed event.
            Me.InvokeAsync("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date}, Me.complaint__FetchOperationCompleted, userState)
        End Sub
        
        Private Sub Oncomplaint__FetchOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.complaint__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw results to the fetch event args.
                RaiseEvent complaint__FetchCompleted(Me, New complaint__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The v2 operation selects by an oStart and oEnd range plus sLocs, under its own action
        ''' URI and element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/complaint__Fetch_v2", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String) As String
            ' oStart must precede oEnd in the array. Swapping the two Dates would compile but send
            ' the range reversed.
            Dim results() As Object = Me.Invoke("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs})
            ' The returned string is at index 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String)
            ' Forwards with Nothing userState.
            Me.complaint__Fetch_v2Async(sCode, oStart, oEnd, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Lazily stores the v2 callback on first use.
            If (Me.complaint__Fetch_v2OperationCompleted Is Nothing) Then
                Me.complaint__Fetch_v2OperationCompleted = AddressOf Me.Oncomplaint__Fetch_v2OperationCompleted
            End If
            ' Starts the v2 fetch asynchronously, with the same argument order as the synchronous
            ' call.
            Me.InvokeAsync("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs}, Me.complaint__Fetch_v2OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
