' Calls operations of a remote SOAP service, and each operation is offered as a blocking function
' and as a pair of event-based asynchronous overloads. The blocking function passes its arguments
' by position to the base class's Invoke. Invoke finds the method by the given name string, reads
' its SoapDocumentMethodAttribute for the action and namespaces, sends the request, and returns
' the decoded return value as element 0 of an object array. The Async overloads pass the same
' argument array to InvokeAsync, together with a completion delegate that each operation creates
' once and caches in a field. When the reply arrives, the matching private handler wraps the
' result, error, cancellation flag and userState in a typed event args object and raises that
' operation's Completed event. The name string, the argument order and the attribute together
' define the message on the wire, so they must be changed together.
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
        ''' The first argument is the SOATorbeRia header sent with each request. With Wrapped style
        ''' the arguments travel as child elements named sCode, sTitle, sWho and lCID inside a
        ''' Sheets__Insert element in the request namespace. Renaming a parameter or reordering the
        ''' parameters therefore changes the message the server receives, not just this method's
        ''' signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Insert(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long) As Long
            ' Invoke looks up the method named by this string on this class and uses that method's
            ' SOAP attribute, so the string must equal the method's own name exactly. The array
            ' must list the arguments in parameter order, because they are serialized by position.
            ' A SOAP fault from the server comes back from Invoke as a SoapException, and a
            ' transport failure as a WebException, so callers of the blocking form must be ready
            ' for both.
            Dim results() As Object = Me.Invoke("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID})
            ' Element 0 holds the operation's return value, and CType unboxes it to Long. If
            ' element 0 were Nothing, CType would give 0 rather than throw, so a 0 result cannot
            ' be told apart from a missing one here.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so a Completed handler gets no token to tell overlapping
        ''' Sheets__Insert calls apart.
        ''' </summary>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long)
            Me.Sheets__InsertAsync(sCode, sTitle, sWho, lCID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the outcome arrives only through the Sheets__InsertCompleted event.
        ''' userState comes back unchanged in the event args, and the base class's CancelAsync
        ''' accepts the same object to cancel this call.
        ''' </summary>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long, ByVal userState As Object)
            ' The callback delegate is built on first use and kept in the field, so later calls
            ' reuse that one instance instead of creating a new delegate each time.
            If (Me.Sheets__InsertOperationCompleted Is Nothing) Then
                Me.Sheets__InsertOperationCompleted = AddressOf Me.OnSheets__InsertOperationCompleted
            End If
            ' This argument array must mirror the one in Sheets__Insert. A parameter added there
            ' must be added here in the same position, or the asynchronous request will differ
            ' from the blocking one.
            Me.InvokeAsync("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID}, Me.Sheets__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class runs this callback when the asynchronous call ends, whether it succeeded,
        ''' failed or was cancelled. arg is typed Object only because the callback delegate's
        ''' signature requires it.
        ''' </summary>
        Private Sub OnSheets__InsertOperationCompleted(ByVal arg As Object)
            ' Sheets__InsertCompletedEvent is the backing field VB generates for the
            ' Sheets__InsertCompleted event, and it is Nothing while no handler is attached. In
            ' that case no event args are built and the outcome, including any error, is silently
            ' dropped.
            If (Not (Me.Sheets__InsertCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast matches
                ' what the base class supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. When Error is
                ' set or Cancelled is true, Results carries no usable value, so handlers should
                ' check those two first.
                RaiseEvent Sheets__InsertCompleted(Me, New Sheets__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request holds two string elements, sCode then sData, and the reply is a single
        ''' Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' The string must equal the method name Sheets__Update, and the order sCode then sData
            ' must match the parameter list.
            Dim results() As Object = Me.Invoke("Sheets__Update", New Object() {sCode, sData})
            ' The serializer builds the reply from the declared Boolean return type, so CType only
            ' unboxes it. A Nothing element would give False, which looks the same as a real False
            ' reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with no userState.
        ''' </summary>
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Sheets__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The base class tracks the pending request, and its result is delivered only through
        ''' Sheets__UpdateCompleted.
        ''' </summary>
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Each operation has its own cached delegate field, which is what routes a reply to
            ' the right handler; sharing a field between operations would send replies to the
            ' wrong event.
            If (Me.Sheets__UpdateOperationCompleted Is Nothing) Then
                Me.Sheets__UpdateOperationCompleted = AddressOf Me.OnSheets__UpdateOperationCompleted
            End If
            Me.InvokeAsync("Sheets__Update", New Object() {sCode, sData}, Me.Sheets__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same shape as the Sheets__Insert handler: the result is wrapped in
        ''' Sheets__UpdateCompletedEventArgs only when a handler is attached.
        ''' </summary>
        Private Sub OnSheets__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sheets__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sheets__UpdateCompleted(Me, New Sheets__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sheets__Load sends sCode followed by a Long named lID. The Long is written as a 64-bit
        ''' integer element, so the full Long range reaches the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' Boxing lID into the Object array keeps its Long type, which the serializer needs to
            ' match the declared parameter.
            Dim results() As Object = Me.Invoke("Sheets__Load", New Object() {sCode, lID})
            ' If element 0 is Nothing, CType returns Nothing for a String instead of throwing, so
            ' callers must allow for a Nothing result as well as an empty one.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            Me.Sheets__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState may be any object, including Nothing. It is not sent to the server; it only
        ''' travels with the local bookkeeping and returns in the event args.
        ''' </summary>
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Sheets__LoadOperationCompleted Is Nothing) Then
                Me.Sheets__LoadOperationCompleted = AddressOf Me.OnSheets__LoadOperationCompleted
            End If
            ' Unlike Sheets__Load, this call does not throw on a fault. The exception appears in
            ' the Error property of the event args instead.
            Me.InvokeAsync("Sheets__Load", New Object() {sCode, lID}, Me.Sheets__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Sheets__LoadCompleted with the string result packed inside Results, or with Error
        ''' set if the call failed.
        ''' </summary>
        Private Sub OnSheets__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sheets__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sheets__LoadCompleted(Me, New Sheets__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Long travels here as an element named lSID, not lID as in Sheets__Load. Element
        ''' names come from the parameter names, so the two calls are not interchangeable even
        ''' though both take a string and a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Load_Titles", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load_Titles(ByVal sCode As String, ByVal lSID As Long) As String
            ' Renaming the lSID parameter would rename the request element too, which the server
            ' would no longer recognise.
            Dim results() As Object = Me.Invoke("Sheets__Load_Titles", New Object() {sCode, lSID})
            ' The reply is returned as one string; any structure inside it has to be parsed by the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long)
            Me.Sheets__Load_TitlesAsync(sCode, lSID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Sheets__Load_Titles asynchronously; the string result is delivered through
        ''' Sheets__Load_TitlesCompleted.
        ''' </summary>
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long, ByVal userState As Object)
            If (Me.Sheets__Load_TitlesOperationCompleted Is Nothing) Then
                Me.Sheets__Load_TitlesOperationCompleted = AddressOf Me.OnSheets__Load_TitlesOperationCompleted
            End If
            ' The argument order sCode then lSID must stay identical to the blocking function's
            ' array.
            Me.InvokeAsync("Sheets__Load_Titles", New Object() {sCode, lSID}, Me.Sheets__Load_TitlesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a handler attached to Sheets__Load_TitlesCompleted, the completed call has no
        ''' visible effect.
        ''' </summary>
        Private Sub OnSheets__Load_TitlesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sheets__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sheets__Load_TitlesCompleted(Me, New Sheets__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two string elements as Sheets__Update but returns a Long, so the reply is
        ''' read as a number rather than a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' The name string selects both the method metadata and the action sent in the
            ' SOAPAction header through the attribute above.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Insert", New Object() {sCode, sData})
            ' A Nothing element converts to 0 here, the same as in Sheets__Insert.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Discount_Promotions__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The request runs in the background; the Long result is delivered through
        ''' Discount_Promotions__InsertCompleted.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Discount_Promotions__InsertOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__InsertOperationCompleted = AddressOf Me.OnDiscount_Promotions__InsertOperationCompleted
            End If
            Me.InvokeAsync("Discount_Promotions__Insert", New Object() {sCode, sData}, Me.Discount_Promotions__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler builds Discount_Promotions__InsertCompletedEventArgs only when that event
        ''' has at least one handler attached.
        ''' </summary>
        Private Sub OnDiscount_Promotions__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Discount_Promotions__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__InsertCompleted(Me, New Discount_Promotions__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same two-string request and Boolean reply as Sheets__Update; only the operation
        ''' name and action differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' A fault raises an exception rather than returning False, so False means the server
            ' itself replied False.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Update", New Object() {sCode, sData})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Discount_Promotions__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares the lazy-delegate pattern; the first call creates the delegate, and later calls
        ''' reuse it.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Discount_Promotions__UpdateOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__UpdateOperationCompleted = AddressOf Me.OnDiscount_Promotions__UpdateOperationCompleted
            End If
            Me.InvokeAsync("Discount_Promotions__Update", New Object() {sCode, sData}, Me.Discount_Promotions__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards completion data for Discount_Promotions__Update to its typed event unchanged.
        ''' </summary>
        Private Sub OnDiscount_Promotions__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Discount_Promotions__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__UpdateCompleted(Me, New Discount_Promotions__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup, Lookup_v2 and Lookup_v3 are separate operations with their own SOATorbeRia
        ''' values. All three take the same sCode and sDCode elements, so switching between them
        ''' changes only the action and the result type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Lookup", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup(ByVal sCode As String, ByVal sDCode As String) As String
            ' Sends sCode and sDCode in that order and reads the reply as text.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup", New Object() {sCode, sDCode})
            ' A Nothing element gives a Nothing string, not an empty one.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Calls the userState overload with Nothing.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String)
            Me.Discount_Promotions__LookupAsync(sCode, sDCode, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            If (Me.Discount_Promotions__LookupOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LookupOperationCompleted = AddressOf Me.OnDiscount_Promotions__LookupOperationCompleted
            End If
            ' The base class queues the lookup, and its reply is delivered through
            ' Discount_Promotions__LookupCompleted.
            Me.InvokeAsync("Discount_Promotions__Lookup", New Object() {sCode, sDCode}, Me.Discount_Promotions__LookupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__LookupOperationCompleted(ByVal arg As Object)
            If (Not (Me.Discount_Promotions__LookupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__LookupCompleted(Me, New Discount_Promotions__LookupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup_v2 returns bytes rather than text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Lookup_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup_v2(ByVal sCode As String, ByVal sDCode As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup_v2", New Object() {sCode, sDCode})
            ' CType only casts the Byte array the serializer produced; a Nothing element gives a
            ' Nothing array, so check before reading its Length.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Discount_Promotions__Lookup_v2Async(ByVal sCode As String, ByVal sDCode As String)
            Me.Discount_Promotions__Lookup_v2Async(sCode, sDCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of Lookup_v2; the event args receive the decoded Byte array inside
        ''' Results.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__Lookup_v2Async(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            If (Me.Discount_Promotions__Lookup_v2OperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Lookup_v2OperationCompleted = AddressOf Me.OnDiscount_Promotions__Lookup_v2OperationCompleted
            End If
            Me.InvokeAsync("Discount_Promotions__Lookup_v2", New Object() {sCode, sDCode}, Me.Discount_Promotions__Lookup_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Discount_Promotions__Lookup_v2Completed only when a handler is attached;
        ''' otherwise the bytes are discarded.
        ''' </summary>
        Private Sub OnDiscount_Promotions__Lookup_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Discount_Promotions__Lookup_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__Lookup_v2Completed(Me, New Discount_Promotions__Lookup_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup_v3 returns a string like Lookup, but it posts to its own action URI, so the
        ''' server treats it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Lookup_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup_v3(ByVal sCode As String, ByVal sDCode As String) As String
            ' Only the name string differs from the Lookup call, and that name must match this
            ' method so Invoke reads the v3 attribute.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup_v3", New Object() {sCode, sDCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Discount_Promotions__Lookup_v3Async(ByVal sCode As String, ByVal sDCode As String)
            Me.Discount_Promotions__Lookup_v3Async(sCode, sDCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate, separate from Lookup and Lookup_v2, so each variant's
        ''' reply reaches its own event.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__Lookup_v3Async(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            If (Me.Discount_Promotions__Lookup_v3OperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Lookup_v3OperationCompleted = AddressOf Me.OnDiscount_Promotions__Lookup_v3OperationCompleted
            End If
            Me.InvokeAsync("Discount_Promotions__Lookup_v3", New Object() {sCode, sDCode}, Me.Discount_Promotions__Lookup_v3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The UserState in the event args is whatever object the caller passed to the
        ''' three-argument overload.
        ''' </summary>
        Private Sub OnDiscount_Promotions__Lookup_v3OperationCompleted(ByVal arg As Object)
            If (Not (Me.Discount_Promotions__Lookup_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__Lookup_v3Completed(Me, New Discount_Promotions__Lookup_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as Sheets__Load, sCode then a Long named lID, but sent to the
        ''' discount promotions action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load(ByVal sCode As String, ByVal lID As Long) As String
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load", New Object() {sCode, lID})
            ' The string result is returned as-is; a Nothing element gives Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            Me.Discount_Promotions__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The result is delivered through Discount_Promotions__LoadCompleted; any exception lands
        ''' in the event args instead of being thrown.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.Discount_Promotions__LoadOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LoadOperationCompleted = AddressOf Me.OnDiscount_Promotions__LoadOperationCompleted
            End If
            Me.InvokeAsync("Discount_Promotions__Load", New Object() {sCode, lID}, Me.Discount_Promotions__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the outcome in Discount_Promotions__LoadCompletedEventArgs when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnDiscount_Promotions__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Discount_Promotions__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__LoadCompleted(Me, New Discount_Promotions__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request carries only sCode, so the reply depends on that one value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Load_All", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load_All(ByVal sCode As String) As String
            ' A one-element array still has to match the single parameter, or serialization fails.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load_All", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String)
            Me.Discount_Promotions__Load_AllAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The shortest argument list of the discount calls is still passed inside an Object array,
        ''' as InvokeAsync requires.
        ''' </summary>
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Discount_Promotions__Load_AllOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Load_AllOperationCompleted = AddressOf Me.OnDiscount_Promotions__Load_AllOperationCompleted
            End If
            Me.InvokeAsync("Discount_Promotions__Load_All", New Object() {sCode}, Me.Discount_Promotions__Load_AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Discount_Promotions__Load_AllCompleted with the string reply, or with the error
        ''' or cancellation.
        ''' </summary>
        Private Sub OnDiscount_Promotions__Load_AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.Discount_Promotions__Load_AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__Load_AllCompleted(Me, New Discount_Promotions__Load_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This call and CC__Login send the same single sCode element. They differ only in the
        ''' operation name and SOATorbeRia.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Check", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Check(ByVal sCode As String) As String
            ' Invoke resolves the operation through the name string CC__Check, which must stay
            ' equal to this method's name.
            Dim results() As Object = Me.Invoke("CC__Check", New Object() {sCode})
            ' The reply is read as a string; Nothing is possible if element 0 is Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String)
            Me.CC__CheckAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through CC__CheckCompleted and carries the same userState that
        ''' was passed in here.
        ''' </summary>
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.CC__CheckOperationCompleted Is Nothing) Then
                Me.CC__CheckOperationCompleted = AddressOf Me.OnCC__CheckOperationCompleted
            End If
            Me.InvokeAsync("CC__Check", New Object() {sCode}, Me.CC__CheckOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Discards the outcome when CC__CheckCompleted has no handler.
        ''' </summary>
        Private Sub OnCC__CheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__CheckCompleted(Me, New CC__CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-sCode request as CC__Check but a separate action, so the two are not
        ''' interchangeable on the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Login", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Login(ByVal sCode As String) As String
            ' The name string must match CC__Login so that Invoke reads this method's attribute.
            Dim results() As Object = Me.Invoke("CC__Login", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String)
            Me.CC__LoginAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous CC__Login; the string result is delivered through CC__LoginCompleted.
        ''' </summary>
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.CC__LoginOperationCompleted Is Nothing) Then
                Me.CC__LoginOperationCompleted = AddressOf Me.OnCC__LoginOperationCompleted
            End If
            Me.InvokeAsync("CC__Login", New Object() {sCode}, Me.CC__LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds CC__LoginCompletedEventArgs only when at least one handler is attached.
        ''' </summary>
        Private Sub OnCC__LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__LoginCompleted(Me, New CC__LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three elements in order, sCode, lID and sBy, and the reply is a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Approve", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Approve(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String) As Boolean
            ' The array order sCode, lID, sBy must match the parameter list, since the arguments
            ' are serialized by position.
            Dim results() As Object = Me.Invoke("CC__Approve", New Object() {sCode, lID, sBy})
            ' Unboxes the Boolean; a Nothing element gives False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String)
            Me.CC__ApproveAsync(sCode, lID, sBy, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the three-argument request; the Boolean arrives through CC__ApproveCompleted.
        ''' </summary>
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal userState As Object)
            If (Me.CC__ApproveOperationCompleted Is Nothing) Then
                Me.CC__ApproveOperationCompleted = AddressOf Me.OnCC__ApproveOperationCompleted
            End If
            ' The same argument order as in CC__Approve is required here, or the asynchronous
            ' request would differ from the blocking one.
            Me.InvokeAsync("CC__Approve", New Object() {sCode, lID, sBy}, Me.CC__ApproveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last completion handler in the class; like the others, it forwards the results, error,
        ''' cancellation flag and userState into its typed event args.
        ''' </summary>
        Private Sub OnCC__ApproveOperationCompleted(ByVal arg As Object)
            If (Not (Me.CC__ApproveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__ApproveCompleted(Me, New CC__ApproveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
