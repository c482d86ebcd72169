' Wraps each remote SOAP operation of the service in the same four pieces: a blocking function,
' two async overloads, and a private completion handler. The blocking path passes the operation
' name and an argument array to Invoke, then casts the first returned value to the declared return
' type. On the async path, the short overload forwards Nothing as the user state. The long
' overload stores a callback delegate in a per-operation field on first use and hands it to
' InvokeAsync. When the call ends, the framework calls that handler, which raises the matching
' Completed event only if something has subscribed.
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
        ''' Takes Object because it must fit the SendOrPostCallback delegate that InvokeAsync calls
        ''' back; the framework passes an InvokeCompletedEventArgs here.
        ''' </summary>
        Private Sub OnDiscount_Promotions__LoadOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent field is the hidden backing field Visual Basic creates for the
            ' Completed event. When nothing has subscribed, the cast and the event-args allocation
            ' are skipped, and the result, including any error, is dropped without notice.
            If (Not (Me.Discount_Promotions__LoadCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException for any other argument type, so this handler
                ' is only useful as the InvokeAsync callback, not as a general method.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are into the typed
                ' args. A faulted or cancelled call still raises the event, so handlers should
                ' look at Error and Cancelled before reading the result.
                RaiseEvent Discount_Promotions__LoadCompleted(Me, New Discount_Promotions__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is sent as the SOATorbeRia header, and the two namespaces name the
        ''' request and response wrapper elements. All three must match the service exactly, or the
        ''' server will not route or read the call. Wrapped style puts the parameters inside an
        ''' element named for the operation. Literal means they are written by schema, not by SOAP
        ''' encoding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Discount_Promotions__Load_All", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load_All(ByVal sCode As String) As String
            ' The name string must match this method's own name, because Invoke uses it to find
            ' the SOAP attribute and parameter layout declared on the method. The array must list
            ' the arguments in declared order. The call blocks, and a SOAP fault comes back as a
            ' SoapException, while an HTTP failure comes back as a WebException.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load_All", New Object() {sCode})
            ' Index 0 holds the operation's return value. CType of Nothing to String yields
            ' Nothing, so callers should be ready for Nothing as well as text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Sends Nothing as the user state, so the completed event cannot tell this call apart from
        ''' other calls to the same operation.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String)
            Me.Discount_Promotions__Load_AllAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState object comes back unchanged in the completed args, which lets a caller
        ''' with several calls outstanding match each result to its request.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate is built once per client instance and reused for every later async call
            ' to this operation, instead of being allocated each time.
            If (Me.Discount_Promotions__Load_AllOperationCompleted Is Nothing) Then
                ' AddressOf is bound to Me, so completions reach this instance's handler and
                ' events, not those of another client object.
                Me.Discount_Promotions__Load_AllOperationCompleted = AddressOf Me.OnDiscount_Promotions__Load_AllOperationCompleted
            End If
            ' Returns at once. The framework captures the caller's synchronization context here
            ' and runs the completion handler through it, so on a UI thread the Completed event is
            ' raised on that same thread.
            Me.InvokeAsync("Discount_Promotions__Load_All", New Object() {sCode}, Me.Discount_Promotions__Load_AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same completion pattern as the others, for the single-string
        ''' Discount_Promotions__Load_All call.
        ''' </summary>
        Private Sub OnDiscount_Promotions__Load_AllOperationCompleted(ByVal arg As Object)
            ' If no subscriber is attached, the string result of this call is never seen by any
            ' caller.
            If (Not (Me.Discount_Promotions__Load_AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) carries the same string the blocking Discount_Promotions__Load_All
                ' would have returned.
                RaiseEvent Discount_Promotions__Load_AllCompleted(Me, New Discount_Promotions__Load_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/CC__Check", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Check(ByVal sCode As String) As String
            ' One string argument. The operation name here, the method name and the SOAP action in
            ' the attribute all have to stay in step for a rename to keep working.
            Dim results() As Object = Me.Invoke("CC__Check", New Object() {sCode})
            ' The response is text. Any structure inside it is left to the caller to parse.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String)
            Me.CC__CheckAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Holds CC__CheckOperationCompleted for the life of the client, so repeated checks share
        ''' one callback delegate.
        ''' </summary>
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.CC__CheckOperationCompleted Is Nothing) Then
                Me.CC__CheckOperationCompleted = AddressOf Me.OnCC__CheckOperationCompleted
            End If
            ' Sends the same one-element array as the blocking CC__Check, so both paths produce
            ' the same request body.
            Me.InvokeAsync("CC__Check", New Object() {sCode}, Me.CC__CheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework's generic completion data into CC__CheckCompletedEventArgs for
        ''' subscribers.
        ''' </summary>
        Private Sub OnCC__CheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set instead of a usable result when the service faulted or the
                ' connection failed.
                RaiseEvent CC__CheckCompleted(Me, New CC__CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-parameter shape as CC__Check, with its own SOATorbeRia.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/CC__Login", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Login(ByVal sCode As String) As String
            ' Shaped like the CC__Check call, differing only in operation name and SOAP action, so
            ' swapping the two strings would silently call the other operation.
            Dim results() As Object = Me.Invoke("CC__Login", New Object() {sCode})
            ' A Nothing response comes back as Nothing, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that accepts a user state, passing Nothing.
        ''' </summary>
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String)
            Me.CC__LoginAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy delegate setup means the first async login call per client allocates the
        ''' callback, and later ones reuse it.
        ''' </summary>
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.CC__LoginOperationCompleted Is Nothing) Then
                Me.CC__LoginOperationCompleted = AddressOf Me.OnCC__LoginOperationCompleted
            End If
            ' Returns before the service answers. The result arrives only through
            ' CC__LoginCompleted.
            Me.InvokeAsync("CC__Login", New Object() {sCode}, Me.CC__LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CC__LoginCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnCC__LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState here is the same object passed to CC__LoginAsync, or Nothing from the
                ' shorter overload.
                RaiseEvent CC__LoginCompleted(Me, New CC__LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/CC__Approve", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Approve(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String) As Boolean
            ' The arguments travel in the order sCode, lID, sBy. lID is a Long, so the serializer
            ' writes it as a 64-bit integer element.
            Dim results() As Object = Me.Invoke("CC__Approve", New Object() {sCode, lID, sBy})
            ' CType of Nothing to Boolean yields False, so a missing result reads the same as an
            ' explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state to the four-argument overload.
        ''' </summary>
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String)
            Me.CC__ApproveAsync(sCode, lID, sBy, Nothing)
        End Sub
        
        ''' <summary>
        ''' The three operation arguments are passed by value, so changing the caller's variables
        ''' after this returns does not alter the request.
        ''' </summary>
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal userState As Object)
            If (Me.CC__ApproveOperationCompleted Is Nothing) Then
                Me.CC__ApproveOperationCompleted = AddressOf Me.OnCC__ApproveOperationCompleted
            End If
            ' Builds the argument array in the same order as the blocking CC__Approve, and the two
            ' must stay identical.
            Me.InvokeAsync("CC__Approve", New Object() {sCode, lID, sBy}, Me.CC__ApproveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async approve call.
        ''' </summary>
        Private Sub OnCC__ApproveOperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__ApproveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the Boolean result inside CC__ApproveCompletedEventArgs,
                ' along with Error and Cancelled.
                RaiseEvent CC__ApproveCompleted(Me, New CC__ApproveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/CC__Decline", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Decline(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String) As Boolean
            ' Same argument layout as CC__Approve, with its own operation name and SOAP action, so
            ' the two differ on the wire only by the action and the element names.
            Dim results() As Object = Me.Invoke("CC__Decline", New Object() {sCode, lID, sBy})
            ' A False result cannot be told apart from a missing one after this cast.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub CC__DeclineAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String)
            Me.CC__DeclineAsync(sCode, lID, sBy, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is separate from the one used by CC__Approve, so each operation keeps
        ''' its own callback.
        ''' </summary>
        Public Overloads Sub CC__DeclineAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal userState As Object)
            If (Me.CC__DeclineOperationCompleted Is Nothing) Then
                Me.CC__DeclineOperationCompleted = AddressOf Me.OnCC__DeclineOperationCompleted
            End If
            ' The array order sCode, lID, sBy must match the method's parameter order, or the
            ' values land in the wrong elements.
            Me.InvokeAsync("CC__Decline", New Object() {sCode, lID, sBy}, Me.CC__DeclineOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the synchronization context captured when CC__DeclineAsync was called.
        ''' </summary>
        Private Sub OnCC__DeclineOperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__DeclineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed args that subscribers read the Boolean result from.
                RaiseEvent CC__DeclineCompleted(Me, New CC__DeclineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/CC__Approve_v2", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Approve_v2(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String) As Boolean
            ' Five arguments in the order sCode, lID, sBy, sResponce, sRefNum. The last two are
            ' extra strings that CC__Approve does not send.
            Dim results() As Object = Me.Invoke("CC__Approve_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum})
            ' Boolean result, with False also standing for a missing value.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards all five values and a Nothing user state.
        ''' </summary>
        Public Overloads Sub CC__Approve_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String)
            Me.CC__Approve_v2Async(sCode, lID, sBy, sResponce, sRefNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' The six-parameter overload, whose last parameter is the user state returned in the
        ''' completed args.
        ''' </summary>
        Public Overloads Sub CC__Approve_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String, ByVal userState As Object)
            If (Me.CC__Approve_v2OperationCompleted Is Nothing) Then
                Me.CC__Approve_v2OperationCompleted = AddressOf Me.OnCC__Approve_v2OperationCompleted
            End If
            ' The array has five elements and must keep the sResponce, sRefNum order used by the
            ' blocking call.
            Me.InvokeAsync("CC__Approve_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum}, Me.CC__Approve_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the five-argument approve call.
        ''' </summary>
        Private Sub OnCC__Approve_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__Approve_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers see the Boolean result and any error through
                ' CC__Approve_v2CompletedEventArgs.
                RaiseEvent CC__Approve_v2Completed(Me, New CC__Approve_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/CC__Decline_v2", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Decline_v2(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String) As Boolean
            ' Mirrors CC__Approve_v2 argument for argument. Only the operation name and SOAP
            ' action differ.
            Dim results() As Object = Me.Invoke("CC__Decline_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum})
            ' A Nothing result casts to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub CC__Decline_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String)
            Me.CC__Decline_v2Async(sCode, lID, sBy, sResponce, sRefNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate for this operation is stored in its own field,
        ''' CC__Decline_v2OperationCompleted.
        ''' </summary>
        Public Overloads Sub CC__Decline_v2Async(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal sResponce As String, ByVal sRefNum As String, ByVal userState As Object)
            If (Me.CC__Decline_v2OperationCompleted Is Nothing) Then
                Me.CC__Decline_v2OperationCompleted = AddressOf Me.OnCC__Decline_v2OperationCompleted
            End If
            ' Sends the same five-element array as the blocking CC__Decline_v2.
            Me.InvokeAsync("CC__Decline_v2", New Object() {sCode, lID, sBy, sResponce, sRefNum}, Me.CC__Decline_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CC__Decline_v2Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnCC__Decline_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__Decline_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState come straight from the framework's completion
                ' data.
                RaiseEvent CC__Decline_v2Completed(Me, New CC__Decline_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/App_Tracker__Insert", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function App_Tracker__Insert(ByVal sCode As String, ByVal sData As String, ByVal iUser As Integer) As Boolean
            ' sData is sent as one string element. Any inner format is up to the caller. iUser is
            ' an Integer, sent as a 32-bit value.
            Dim results() As Object = Me.Invoke("App_Tracker__Insert", New Object() {sCode, sData, iUser})
            ' Boolean result. A missing value reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub App_Tracker__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal iUser As Integer)
            Me.App_Tracker__InsertAsync(sCode, sData, iUser, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sets up the callback delegate on first use, then starts the insert without waiting.
        ''' </summary>
        Public Overloads Sub App_Tracker__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal iUser As Integer, ByVal userState As Object)
            If (Me.App_Tracker__InsertOperationCompleted Is Nothing) Then
                Me.App_Tracker__InsertOperationCompleted = AddressOf Me.OnApp_Tracker__InsertOperationCompleted
            End If
            ' The argument order sCode, sData, iUser matches the blocking App_Tracker__Insert.
            Me.InvokeAsync("App_Tracker__Insert", New Object() {sCode, sData, iUser}, Me.App_Tracker__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async insert.
        ''' </summary>
        Private Sub OnApp_Tracker__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.App_Tracker__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome reaches subscribers only through
                ' App_Tracker__InsertCompletedEventArgs.
                RaiseEvent App_Tracker__InsertCompleted(Me, New App_Tracker__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Punch_Points__Pull_Range", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Pull_Range(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String) As String
            ' The range is sent as four plain integers. For example, start month 1 and end month 3
            ' produce {sCode, 1, iSYear, 3, iEYear, sPer}. Nothing here checks that months fall in
            ' 1 to 12 or that the end follows the start, so such values reach the service
            ' unchanged.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer})
            ' The result is text, and any structure inside it is left to the caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all six values with a Nothing user state.
        ''' </summary>
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String)
            Me.Punch_Points__Pull_RangeAsync(sCode, iSMonth, iSYear, iEMonth, iEYear, sPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the seventh parameter. The six before it are the operation's own arguments.
        ''' </summary>
        Public Overloads Sub Punch_Points__Pull_RangeAsync(ByVal sCode As String, ByVal iSMonth As Integer, ByVal iSYear As Integer, ByVal iEMonth As Integer, ByVal iEYear As Integer, ByVal sPer As String, ByVal userState As Object)
            If (Me.Punch_Points__Pull_RangeOperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_RangeOperationCompleted = AddressOf Me.OnPunch_Points__Pull_RangeOperationCompleted
            End If
            ' The order sCode, iSMonth, iSYear, iEMonth, iEYear, sPer must match the parameters,
            ' because swapping a month and a year still compiles.
            Me.InvokeAsync("Punch_Points__Pull_Range", New Object() {sCode, iSMonth, iSYear, iEMonth, iEYear, sPer}, Me.Punch_Points__Pull_RangeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the integer-range pull.
        ''' </summary>
        Private Sub OnPunch_Points__Pull_RangeOperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__Pull_RangeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result sits in Results(0) of the typed args.
                RaiseEvent Punch_Points__Pull_RangeCompleted(Me, New Punch_Points__Pull_RangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Punch_Points__Pull_Range_v2", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Pull_Range_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String) As String
            ' oStart and oEnd are Date values that XmlSerializer writes as xsd:dateTime. Their
            ' time part and DateTimeKind change the text sent, since Local values carry an offset,
            ' Utc values end in Z, and Unspecified values carry neither.
            Dim results() As Object = Me.Invoke("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer})
            ' The string result is returned as is.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the two dates and sPer with no user state.
        ''' </summary>
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String)
            Me.Punch_Points__Pull_Range_v2Async(sCode, oStart, oEnd, sPer, Nothing)
        End Sub
        
        ''' <summary>
        ''' The dates are copied into the argument array at call time, so later changes to the
        ''' caller's values have no effect.
        ''' </summary>
        Public Overloads Sub Punch_Points__Pull_Range_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sPer As String, ByVal userState As Object)
            If (Me.Punch_Points__Pull_Range_v2OperationCompleted Is Nothing) Then
                Me.Punch_Points__Pull_Range_v2OperationCompleted = AddressOf Me.OnPunch_Points__Pull_Range_v2OperationCompleted
            End If
            ' The argument order sCode, oStart, oEnd, sPer matches the blocking call.
            Me.InvokeAsync("Punch_Points__Pull_Range_v2", New Object() {sCode, oStart, oEnd, sPer}, Me.Punch_Points__Pull_Range_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once the date-range request finishes, on the captured context.
        ''' </summary>
        Private Sub OnPunch_Points__Pull_Range_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__Pull_Range_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the string result through
                ' Punch_Points__Pull_Range_v2CompletedEventArgs.
                RaiseEvent Punch_Points__Pull_Range_v2Completed(Me, New Punch_Points__Pull_Range_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Punch_Points__Load", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Punch_Points__Load(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer) As String
            ' A single month is given by iMonth and iYear, sent as integers with no range check.
            Dim results() As Object = Me.Invoke("Punch_Points__Load", New Object() {sCode, iMonth, iYear})
            ' Text result. A missing value comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer)
            Me.Punch_Points__LoadAsync(sCode, iMonth, iYear, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses one callback delegate for every async load on this client.
        ''' </summary>
        Public Overloads Sub Punch_Points__LoadAsync(ByVal sCode As String, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal userState As Object)
            If (Me.Punch_Points__LoadOperationCompleted Is Nothing) Then
                Me.Punch_Points__LoadOperationCompleted = AddressOf Me.OnPunch_Points__LoadOperationCompleted
            End If
            ' The argument order is sCode, iMonth, iYear.
            Me.InvokeAsync("Punch_Points__Load", New Object() {sCode, iMonth, iYear}, Me.Punch_Points__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the single-month load.
        ''' </summary>
        Private Sub OnPunch_Points__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Punch_Points__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the string result and status on to Punch_Points__LoadCompleted
                ' subscribers.
                RaiseEvent Punch_Points__LoadCompleted(Me, New Punch_Points__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Report_Info", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Info(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String) As String
            ' sFile is a string, so any file content must already be in text form when passed. No
            ' encoding or reading of files happens here.
            Dim results() As Object = Me.Invoke("Report_Info", New Object() {sCode, sBody, sFile, sFile_Name})
            ' The service's reply is returned as text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the four strings with a Nothing user state.
        ''' </summary>
        Public Overloads Sub Report_InfoAsync(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String)
            Me.Report_InfoAsync(sCode, sBody, sFile, sFile_Name, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the send without blocking. The string reply arrives through Report_InfoCompleted.
        ''' </summary>
        Public Overloads Sub Report_InfoAsync(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String, ByVal userState As Object)
            If (Me.Report_InfoOperationCompleted Is Nothing) Then
                Me.Report_InfoOperationCompleted = AddressOf Me.OnReport_InfoOperationCompleted
            End If
            ' The order is sCode, sBody, sFile, sFile_Name.
            Me.InvokeAsync("Report_Info", New Object() {sCode, sBody, sFile, sFile_Name}, Me.Report_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async Report_Info call.
        ''' </summary>
        Private Sub OnReport_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set if the request failed, in which case the string result in Results
                ' should not be used.
                RaiseEvent Report_InfoCompleted(Me, New Report_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Report_This", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_This(ByVal sCode As String, ByVal sError As String, ByVal sWho As String) As Boolean
            ' Three strings in the order sCode, sError, sWho.
            Dim results() As Object = Me.Invoke("Report_This", New Object() {sCode, sError, sWho})
            ' Boolean result. A missing value reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with no user state.
        ''' </summary>
        Public Overloads Sub Report_ThisAsync(ByVal sCode As String, ByVal sError As String, ByVal sWho As String)
            Me.Report_ThisAsync(sCode, sError, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created on the first async call and kept for later ones.
        ''' </summary>
        Public Overloads Sub Report_ThisAsync(ByVal sCode As String, ByVal sError As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Report_ThisOperationCompleted Is Nothing) Then
                Me.Report_ThisOperationCompleted = AddressOf Me.OnReport_ThisOperationCompleted
            End If
            ' Builds the same three-element array as the blocking Report_This.
            Me.InvokeAsync("Report_This", New Object() {sCode, sError, sWho}, Me.Report_ThisOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Report_ThisCompleted when subscribed.
        ''' </summary>
        Private Sub OnReport_ThisOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_ThisCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the Boolean result and status for subscribers.
                RaiseEvent Report_ThisCompleted(Me, New Report_ThisCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Send_Alert", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Send_Alert() As Boolean
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 means no
            ' elements, which matches this parameterless operation.
            Dim results() As Object = Me.Invoke("Send_Alert", New Object(-1) {})
            ' Boolean result, with Nothing casting to False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Only a user state can vary for this operation, and this overload sends Nothing.
        ''' </summary>
        Public Overloads Sub Send_AlertAsync()
            Me.Send_AlertAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The only parameter is the user state, since the operation itself takes none.
        ''' </summary>
        Public Overloads Sub Send_AlertAsync(ByVal userState As Object)
            If (Me.Send_AlertOperationCompleted Is Nothing) Then
                Me.Send_AlertOperationCompleted = AddressOf Me.OnSend_AlertOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call.
            Me.InvokeAsync("Send_Alert", New Object(-1) {}, Me.Send_AlertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Send_Alert.
        ''' </summary>
        Private Sub OnSend_AlertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Send_AlertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the Boolean result, Error, Cancelled and the user state.
                RaiseEvent Send_AlertCompleted(Me, New Send_AlertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/Report_Issue", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Issue(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String) As Boolean
            ' Urgent is a Boolean sent as an xsd:boolean element between InRegards and Body. The
            ' order here must follow the parameter list.
            Dim results() As Object = Me.Invoke("Report_Issue", New Object() {sCode, InRegards, Urgent, Body})
            ' A missing result is read as False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards the four values with a Nothing user state.
        ''' </summary>
        Public Overloads Sub Report_IssueAsync(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String)
            Me.Report_IssueAsync(sCode, InRegards, Urgent, Body, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback delegate once, then starts the request.
        ''' </summary>
        Public Overloads Sub Report_IssueAsync(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String, ByVal userState As Object)
            If (Me.Report_IssueOperationCompleted Is Nothing) Then
                Me.Report_IssueOperationCompleted = AddressOf Me.OnReport_IssueOperationCompleted
            End If
            ' The argument order is sCode, InRegards, Urgent, Body.
            Me.InvokeAsync("Report_Issue", New Object() {sCode, InRegards, Urgent, Body}, Me.Report_IssueOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async issue report.
        ''' </summary>
        Private Sub OnReport_IssueOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_IssueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the Boolean outcome through Report_IssueCompletedEventArgs.
                RaiseEvent Report_IssueCompleted(Me, New Report_IssueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service-host.example/pulsar/actions/DB__GetDate", RequestNamespace:="http://ws.service-host.example/pulsar/actions/", ResponseNamespace:="http://ws.service-host.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DB__GetDate(ByVal sCode As String) As String
            ' Only sCode is sent.
            Dim results() As Object = Me.Invoke("DB__GetDate", New Object() {sCode})
            ' The result is declared String, not Date, so callers that need a date must parse the
            ' text themselves.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without a user state.
        ''' </summary>
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String)
            ' Forwards to the two-argument overload, passing Nothing as the user state.
            Me.DB__GetDateAsync(sCode, Nothing)
        End Sub
        
    End Class
    
End Namespace
