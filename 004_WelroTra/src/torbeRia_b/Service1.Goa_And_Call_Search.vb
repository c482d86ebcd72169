' Client-side SOAP proxy methods that send each named operation to a remote web service through
' the inherited SoapHttpClientProtocol machinery, and hand the reply back either as a return value
' or through an event. Each blocking method packs its arguments into an object array in parameter
' order, calls Invoke, casts slot 0 of the reply to its return type, and copies any later slots
' back into ByRef parameters. Each Async pair forwards a Nothing user state to the fuller
' overload. That overload creates a completion delegate once per instance and hands it to
' InvokeAsync. When the reply arrives, the matching On…OperationCompleted handler wraps the result
' in an event-args object and raises that operation's Completed event. Option Strict Off relaxes
' the late-binding and narrowing checks for the whole file, although every cast here is written
' out with CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts a non-blocking Accounts__Auth_Adjustment__Delete call and returns at once. The
        ''' outcome arrives only through the Accounts__Auth_Adjustment__DeleteCompleted event. A
        ''' non-Nothing userState lets a handler tell overlapping calls apart. The protocol base
        ''' class tracks pending calls by that state, so it must not match the state of another call
        ''' still in flight on this instance.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            ' The delegate is built on the first async call and then reused by later calls on the
            ' same proxy instance, so each call does not allocate a fresh callback.
            If (Me.Accounts__Auth_Adjustment__DeleteOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__DeleteOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__DeleteOperationCompleted
            End If
            ' The operation name must match the web method name exactly, and the array must list
            ' the arguments in the service's parameter order, because the base class serializes
            ' them by position into the wrapped request element.
            Me.InvokeAsync("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID}, Me.Accounts__Auth_Adjustment__DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Callback given to InvokeAsync. The base class posts it back through the synchronization
        ''' context that was current when the call started, so UI handlers run on the thread that
        ''' started the call.
        ''' </summary>
        Private Sub OnAccounts__Auth_Adjustment__DeleteOperationCompleted(ByVal arg As Object)
            ' The hidden …Event field that Visual Basic creates for an event is Nothing when no
            ' handler is attached. In that case the event-args object is never built, and the
            ' reply is dropped.
            If (Not (Me.Accounts__Auth_Adjustment__DeleteCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs as the callback argument,
                ' so this cast matches what the base class supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. A failed
                ' or cancelled call still raises the event, and the handler must check Error or
                ' Cancelled before it reads any result.
                RaiseEvent Accounts__Auth_Adjustment__DeleteCompleted(Me, New Accounts__Auth_Adjustment__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped: the request and response bodies are each one element named
        ''' after the operation, in the namespace given here, and the action value goes into the
        ''' SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Goa_Add_New", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New(ByVal Acc As String, ByVal Con As Integer) As Boolean
            ' Invoke blocks until the reply is parsed. A SOAP fault or transport error is thrown
            ' as an exception here, not returned.
            Dim results() As Object = Me.Invoke("Goa_Add_New", New Object() {Acc, Con})
            ' If the reply carries no value, CType of Nothing to Boolean yields False, so a
            ' missing result cannot be told apart from a False answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state. Two such calls in flight at
        ''' once cannot be told apart in the completion handler.
        ''' </summary>
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer)
            Me.Goa_Add_NewAsync(Acc, Con, Nothing)
        End Sub
        
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer, ByVal userState As Object)
            If (Me.Goa_Add_NewOperationCompleted Is Nothing) Then
                Me.Goa_Add_NewOperationCompleted = AddressOf Me.OnGoa_Add_NewOperationCompleted
            End If
            ' Con travels as an Integer here. Goa_Add_New__v2 below takes the same slot as a
            ' String, so the two operations are not interchangeable at the call site.
            Me.InvokeAsync("Goa_Add_New", New Object() {Acc, Con}, Me.Goa_Add_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same dispatch pattern as the Accounts__Auth_Adjustment__Delete handler, tied to the
        ''' Goa_Add_NewCompleted event and its own event-args type.
        ''' </summary>
        Private Sub OnGoa_Add_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Add_NewCompleted(Me, New Goa_Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate web method with its own action, not an overload of Goa_Add_New. Each proxy
        ''' method maps to exactly one operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Goa_Add_New__v2", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New__v2(ByVal Acc As String, ByVal Con As String) As Boolean
            ' The Con string is sent as written, with no conversion or checks on the client side.
            Dim results() As Object = Me.Invoke("Goa_Add_New__v2", New Object() {Acc, Con})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String)
            Me.Goa_Add_New__v2Async(Acc, Con, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps its own delegate field, apart from the Goa_Add_New one, so completions for the two
        ''' operations are sent to different events.
        ''' </summary>
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String, ByVal userState As Object)
            If (Me.Goa_Add_New__v2OperationCompleted Is Nothing) Then
                Me.Goa_Add_New__v2OperationCompleted = AddressOf Me.OnGoa_Add_New__v2OperationCompleted
            End If
            Me.InvokeAsync("Goa_Add_New__v2", New Object() {Acc, Con}, Me.Goa_Add_New__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_Add_New__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Add_New__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Add_New__v2Completed(Me, New Goa_Add_New__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three strings sent in the order Acc, New_Acc, Contact. Swapping the first two at a
        ''' call site still compiles, because all three are the same type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Goa_Update", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Update(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String) As Boolean
            ' The order of the argument array fixes the order of the elements inside the
            ' Goa_Update request wrapper.
            Dim results() As Object = Me.Invoke("Goa_Update", New Object() {Acc, New_Acc, Contact})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state to the four-argument overload below.
        ''' </summary>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String)
            Me.Goa_UpdateAsync(Acc, New_Acc, Contact, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created lazily, as in the other async entry points.
        ''' </summary>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String, ByVal userState As Object)
            If (Me.Goa_UpdateOperationCompleted Is Nothing) Then
                Me.Goa_UpdateOperationCompleted = AddressOf Me.OnGoa_UpdateOperationCompleted
            End If
            Me.InvokeAsync("Goa_Update", New Object() {Acc, New_Acc, Contact}, Me.Goa_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_UpdateCompleted(Me, New Goa_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet is passed ByRef. It is serialized out with the request, and the caller's
        ''' variable is then replaced by the DataSet the service sends back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Goa_Conlist_Load", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Conlist_Load(ByRef o As System.Data.DataSet) As String
            ' The current contents of o, including Nothing, are sent as the single request
            ' argument.
            Dim results() As Object = Me.Invoke("Goa_Conlist_Load", New Object() {o})
            ' results(1) holds the returned DataSet and results(0) the string return value. For
            ' example, after the call o refers to a new DataSet object, not the one the caller
            ' passed in.
            o = CType(results(1),System.Data.DataSet)
            ' The string is read after o has been reassigned. Both come from the same reply, so
            ' the order of the two assignments does not affect the values.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async form takes the DataSet ByVal, so the caller's variable is never replaced. The
        ''' returned DataSet is reachable only through the completed event's arguments.
        ''' </summary>
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As System.Data.DataSet)
            Me.Goa_Conlist_LoadAsync(o, Nothing)
        End Sub
        
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As System.Data.DataSet, ByVal userState As Object)
            If (Me.Goa_Conlist_LoadOperationCompleted Is Nothing) Then
                Me.Goa_Conlist_LoadOperationCompleted = AddressOf Me.OnGoa_Conlist_LoadOperationCompleted
            End If
            ' A one-element array. The async request carries the same DataSet as the blocking
            ' form, but nothing is written back to the caller.
            Me.InvokeAsync("Goa_Conlist_Load", New Object() {o}, Me.Goa_Conlist_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Goa_Conlist_LoadCompleted with the full Results array, which includes both the
        ''' string and the DataSet slot.
        ''' </summary>
        Private Sub OnGoa_Conlist_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_Conlist_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Conlist_LoadCompleted(Me, New Goa_Conlist_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the Acc string and returns the service's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Goa_Delete", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Delete(ByVal Acc As String) As Boolean
            ' A fault thrown by the service surfaces here as an exception, not as a False result.
            Dim results() As Object = Me.Invoke("Goa_Delete", New Object() {Acc})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String)
            Me.Goa_DeleteAsync(Acc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Dispatch follows the same lazy-delegate pattern, tied to Goa_DeleteCompleted.
        ''' </summary>
        Public Overloads Sub Goa_DeleteAsync(ByVal Acc As String, ByVal userState As Object)
            If (Me.Goa_DeleteOperationCompleted Is Nothing) Then
                Me.Goa_DeleteOperationCompleted = AddressOf Me.OnGoa_DeleteOperationCompleted
            End If
            Me.InvokeAsync("Goa_Delete", New Object() {Acc}, Me.Goa_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Goa_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_DeleteCompleted(Me, New Goa_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Date parameter is written as an XML dateTime value. Its Kind affects how any
        ''' time-zone offset appears in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Billing__PullCalls", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__PullCalls(ByVal sCode As String, ByVal dTarget As Date) As String
            ' sCode comes first and dTarget second, matching the element order the service
            ' expects.
            Dim results() As Object = Me.Invoke("Billing__PullCalls", New Object() {sCode, dTarget})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date)
            Me.Billing__PullCallsAsync(sCode, dTarget, Nothing)
        End Sub
        
        ''' <summary>
        ''' Routes the completion to Billing__PullCallsCompleted through its own lazily set
        ''' delegate.
        ''' </summary>
        Public Overloads Sub Billing__PullCallsAsync(ByVal sCode As String, ByVal dTarget As Date, ByVal userState As Object)
            If (Me.Billing__PullCallsOperationCompleted Is Nothing) Then
                Me.Billing__PullCallsOperationCompleted = AddressOf Me.OnBilling__PullCallsOperationCompleted
            End If
            Me.InvokeAsync("Billing__PullCalls", New Object() {sCode, dTarget}, Me.Billing__PullCallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnBilling__PullCallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billing__PullCallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billing__PullCallsCompleted(Me, New Billing__PullCallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first of four search operations with closely related signatures. Each maps to a
        ''' different action, so choosing the method chooses the server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Call__Search", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' iLimit is sent as given. Any range check on it, such as zero or negative values, is
            ' left to the service.
            Dim results() As Object = Me.Invoke("Call__Search", New Object() {sCode, sData, iLimit})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            Me.Call__SearchAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pending Call__Search calls share one delegate field, but each InvokeAsync is tracked
        ''' separately by its user state.
        ''' </summary>
        Public Overloads Sub Call__SearchAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            If (Me.Call__SearchOperationCompleted Is Nothing) Then
                Me.Call__SearchOperationCompleted = AddressOf Me.OnCall__SearchOperationCompleted
            End If
            Me.InvokeAsync("Call__Search", New Object() {sCode, sData, iLimit}, Me.Call__SearchOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__SearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__SearchCompleted(Me, New Call__SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and string return as Call__Search, but sent under the Call__Search_2
        ''' action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Call__Search_2", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_2(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' The operation name string here is the only thing that separates this request from
            ' Call__Search on the wire.
            Dim results() As Object = Me.Invoke("Call__Search_2", New Object() {sCode, sData, iLimit})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            Me.Call__Search_2Async(sCode, sData, iLimit, Nothing)
        End Sub
        
        Public Overloads Sub Call__Search_2Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            If (Me.Call__Search_2OperationCompleted Is Nothing) Then
                Me.Call__Search_2OperationCompleted = AddressOf Me.OnCall__Search_2OperationCompleted
            End If
            Me.InvokeAsync("Call__Search_2", New Object() {sCode, sData, iLimit}, Me.Call__Search_2OperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Search_2Completed(Me, New Call__Search_2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as Call__Search, sent under the Call__Search_Historical action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Call__Search_Historical", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_Historical(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer) As String
            ' Returns slot 0 as a String. A Nothing reply stays Nothing, so callers should test
            ' for it before use.
            Dim results() As Object = Me.Invoke("Call__Search_Historical", New Object() {sCode, sData, iLimit})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state to the fuller overload.
        ''' </summary>
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer)
            Me.Call__Search_HistoricalAsync(sCode, sData, iLimit, Nothing)
        End Sub
        
        Public Overloads Sub Call__Search_HistoricalAsync(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal userState As Object)
            If (Me.Call__Search_HistoricalOperationCompleted Is Nothing) Then
                Me.Call__Search_HistoricalOperationCompleted = AddressOf Me.OnCall__Search_HistoricalOperationCompleted
            End If
            Me.InvokeAsync("Call__Search_Historical", New Object() {sCode, sData, iLimit}, Me.Call__Search_HistoricalOperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_HistoricalOperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_HistoricalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Search_HistoricalCompleted(Me, New Call__Search_HistoricalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns raw bytes, carried as base64 text in the XML reply. iTotal is in/out: the value
        ''' passed in is sent, and the value the service returns overwrites it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Call__Search_3", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_3(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByRef iTotal As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Six arguments go out, including the current iTotal. The reply holds two slots: the
            ' byte array and the updated iTotal.
            Dim results() As Object = Me.Invoke("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal})
            ' Worked order: if the caller passes iTotal = 0 and the reply's slots are (bytes,
            ' 250), iTotal becomes 250 before the byte array is returned.
            iTotal = CType(results(1),Integer)
            ' If the reply has no byte array, the method returns Nothing rather than an empty
            ' array.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' The async form takes iTotal ByVal. The updated total comes back only inside the
        ''' completed event's Results.
        ''' </summary>
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer)
            Me.Call__Search_3Async(sCode, sData, iLimit, Historical, Report_Mode, iTotal, Nothing)
        End Sub
        
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer, ByVal userState As Object)
            If (Me.Call__Search_3OperationCompleted Is Nothing) Then
                Me.Call__Search_3OperationCompleted = AddressOf Me.OnCall__Search_3OperationCompleted
            End If
            ' The argument order must stay in step with the blocking Call__Search_3 array above,
            ' since the service binds them by position.
            Me.InvokeAsync("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal}, Me.Call__Search_3OperationCompleted, userState)
        End Sub
        
        Private Sub OnCall__Search_3OperationCompleted(ByVal arg As Object)
            If (Not (Me.Call__Search_3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Call__Search_3Completed(Me, New Call__Search_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns bytes decoded from base64 in the reply. iWhich is passed through unchanged, so
        ''' its meaning is defined by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Load__Pulsar", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Pulsar(ByVal sCode As String, ByVal iWhich As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' A two-element request: sCode, then iWhich.
            Dim results() As Object = Me.Invoke("Load__Pulsar", New Object() {sCode, iWhich})
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer)
            Me.Load__PulsarAsync(sCode, iWhich, Nothing)
        End Sub
        
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer, ByVal userState As Object)
            If (Me.Load__PulsarOperationCompleted Is Nothing) Then
                Me.Load__PulsarOperationCompleted = AddressOf Me.OnLoad__PulsarOperationCompleted
            End If
            Me.InvokeAsync("Load__Pulsar", New Object() {sCode, iWhich}, Me.Load__PulsarOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__PulsarOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__PulsarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__PulsarCompleted(Me, New Load__PulsarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four ByRef strings travel both ways. Their current values are sent, and each is
        ''' overwritten from the reply, even when the caller passed Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Check__Pulsar_Version", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check__Pulsar_Version(ByVal sCode As String, ByVal sApp As String, ByRef sVer As String, ByRef sReqVer As String, ByRef sRollbackVer As String, ByRef sURL As String) As String
            ' The request carries all six strings in declaration order. The reply carries five
            ' slots: the string return value, then sVer, sReqVer, sRollbackVer and sURL.
            Dim results() As Object = Me.Invoke("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL})
            ' Slots 1 to 4 follow the ByRef parameters in declaration order. For example, a reply
            ' of (r, "a", "b", "c", "d") leaves sVer = "a" and sURL = "d" and returns r.
            sVer = CType(results(1),String)
            sReqVer = CType(results(2),String)
            sRollbackVer = CType(results(3),String)
            sURL = CType(results(4),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async variant takes all four strings ByVal. The caller's variables keep their
        ''' values, and the returned strings appear only in the completed event's Results.
        ''' </summary>
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String)
            Me.Check__Pulsar_VersionAsync(sCode, sApp, sVer, sReqVer, sRollbackVer, sURL, Nothing)
        End Sub
        
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String, ByVal userState As Object)
            If (Me.Check__Pulsar_VersionOperationCompleted Is Nothing) Then
                Me.Check__Pulsar_VersionOperationCompleted = AddressOf Me.OnCheck__Pulsar_VersionOperationCompleted
            End If
            ' Sends the same six-element request as the blocking form.
            Me.InvokeAsync("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL}, Me.Check__Pulsar_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheck__Pulsar_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.Check__Pulsar_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Check__Pulsar_VersionCompleted(Me, New Check__Pulsar_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' bData is written to the request as base64 text. Large arrays grow by about a third once
        ''' encoded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Pulsar__Save", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save(ByVal sCode As String, ByVal sID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' Returns the service's Boolean. A missing result becomes False through CType.
            Dim results() As Object = Me.Invoke("Pulsar__Save", New Object() {sCode, sID, bData})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state to the four-argument overload.
        ''' </summary>
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte)
            Me.Pulsar__SaveAsync(sCode, sID, bData, Nothing)
        End Sub
        
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.Pulsar__SaveOperationCompleted Is Nothing) Then
                Me.Pulsar__SaveOperationCompleted = AddressOf Me.OnPulsar__SaveOperationCompleted
            End If
            Me.InvokeAsync("Pulsar__Save", New Object() {sCode, sID, bData}, Me.Pulsar__SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.Pulsar__SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Pulsar__SaveCompleted(Me, New Pulsar__SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sErr is in/out. It is sent with the request and replaced by the reply's second slot, so
        ''' a caller can read it after a False result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Pulsar__Save__Finished", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save__Finished(ByVal sCode As String, ByVal sID As String, ByRef sErr As String) As Boolean
            ' Three arguments go out, and the reply holds the Boolean in slot 0 and the returned
            ' sErr in slot 1.
            Dim results() As Object = Me.Invoke("Pulsar__Save__Finished", New Object() {sCode, sID, sErr})
            ' sErr is assigned before the Boolean is returned, so the caller's variable is already
            ' updated when the result is checked.
            sErr = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The async form passes sErr ByVal. The service's returned string comes back only through
        ''' Pulsar__Save__FinishedCompleted.
        ''' </summary>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String)
            Me.Pulsar__Save__FinishedAsync(sCode, sID, sErr, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the delegate once, then sends sCode, sID and sErr in that order.
        ''' </summary>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String, ByVal userState As Object)
            If (Me.Pulsar__Save__FinishedOperationCompleted Is Nothing) Then
                Me.Pulsar__Save__FinishedOperationCompleted = AddressOf Me.OnPulsar__Save__FinishedOperationCompleted
            End If
            Me.InvokeAsync("Pulsar__Save__Finished", New Object() {sCode, sID, sErr}, Me.Pulsar__Save__FinishedOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__Save__FinishedOperationCompleted(ByVal arg As Object)
            If (Not (Me.Pulsar__Save__FinishedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Pulsar__Save__FinishedCompleted(Me, New Pulsar__Save__FinishedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Long taken from the reply's first slot.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Insert", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sData is sent as an unparsed string, so its format is whatever the service expects.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Insert", New Object() {sCode, sData})
            ' CType of a missing result to Long yields 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as the user state to the overload that takes one.
        ''' </summary>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Deposits_Expenses__InsertAsync(sCode, sData, Nothing)
        End Sub
        
    End Class
    
End Namespace
