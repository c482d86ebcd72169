' Adds fourteen SOAP operations to the Service1 client: four sheet calls, seven discount-promotion
' calls and three CC__ calls. Each operation comes as a blocking function, two Async overloads and
' a private completion handler. The blocking function packs its arguments into an object array in
' parameter order, passes it to the base class's Invoke, and converts the first element of the
' returned array to the declared type. The Async overloads send the same array through InvokeAsync
' with a cached callback, and that callback raises the matching Completed event. Every operation
' takes sCode as its first argument. The callback delegate for each operation is created once and
' shared by all async calls on the instance.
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
        ''' Each call is sent as document/literal wrapped SOAP. The first string becomes the
        ''' SOATorbeRia header, and the request and response bodies are wrapped in an element with
        ''' the method's name in the given namespace. Changing the action, the namespace or the VB
        ''' method name without the service changing too makes the server reject the call or the
        ''' reply fail to deserialize.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Insert(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long) As Long
            ' Invoke finds the SOAP settings by looking up the method whose name is the given
            ' string on this class, so that string must equal this function's own name. The array
            ' order must match the parameter list. The call blocks until the reply arrives, and a
            ' SOAP fault or transport error is thrown as an exception.
            Dim results() As Object = Me.Invoke("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID})
            ' results holds the return value first, then any ByRef values, and there are none
            ' here. With Option Strict Off, CType unboxes the value, so a boxed 42 comes back as
            ' the Long 42, and Nothing would become 0.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so a handler of Sheets__InsertCompleted cannot use the
        ''' state to tell this call apart from others.
        ''' </summary>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long)
            Me.Sheets__InsertAsync(sCode, sTitle, sWho, lCID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the Long reply arrives later through the Sheets__InsertCompleted event,
        ''' not as a return value.
        ''' </summary>
        Public Overloads Sub Sheets__InsertAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sWho As String, ByVal lCID As Long, ByVal userState As Object)
            ' The callback delegate is built only on the first async call and then reused, so
            ' every async Sheets__Insert on this instance comes back through
            ' OnSheets__InsertOperationCompleted.
            If (Me.Sheets__InsertOperationCompleted Is Nothing) Then
                Me.Sheets__InsertOperationCompleted = AddressOf Me.OnSheets__InsertOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so the callback and the
            ' event it raises run there, for example on a forms UI thread. userState is carried
            ' through unchanged and is also the key that CancelAsync takes.
            Me.InvokeAsync("Sheets__Insert", New Object() {sCode, sTitle, sWho, lCID}, Me.Sheets__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Typed as Object because the callback is a SendOrPostCallback; the base class always
        ''' hands it an InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnSheets__InsertOperationCompleted(ByVal arg As Object)
            ' Sheets__InsertCompletedEvent is the backing field VB creates for the event. When no
            ' handler is attached, the reply, including any error, is dropped without notice.
            If (Not (Me.Sheets__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as they are. The Long
                ' return is present in Results only when Error is Nothing and Cancelled is False.
                RaiseEvent Sheets__InsertCompleted(Me, New Sheets__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In the wrapped style, each argument is written as a child element named after its VB
        ''' parameter, here sCode and sData. Renaming a parameter therefore changes the XML the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' sData goes out as a single text element. Any structure inside it is passed through
            ' as text, with XML special characters escaped by the serializer.
            Dim results() As Object = Me.Invoke("Sheets__Update", New Object() {sCode, sData})
            ' The serializer reads the xs:boolean reply text, true or false, so results(0) is
            ' already a boxed Boolean before CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Same as the overload below with no caller state.
            Me.Sheets__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Sheets__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The delegate is cached in its own field, separate from the other operations, so each
            ' operation's events fire only for that operation.
            If (Me.Sheets__UpdateOperationCompleted Is Nothing) Then
                Me.Sheets__UpdateOperationCompleted = AddressOf Me.OnSheets__UpdateOperationCompleted
            End If
            ' The two-element array must keep sCode before sData to line up with the parameters of
            ' Sheets__Update.
            Me.InvokeAsync("Sheets__Update", New Object() {sCode, sData}, Me.Sheets__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__UpdateOperationCompleted(ByVal arg As Object)
            ' Without a handler on Sheets__UpdateCompleted, a failed update is never reported to
            ' the caller.
            If (Not (Me.Sheets__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result is wrapped in the event args. A handler should check Error
                ' and Cancelled before reading it.
                RaiseEvent Sheets__UpdateCompleted(Me, New Sheets__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is a VB Long and is serialized as xs:long, so the full 64-bit range goes over the
        ''' wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' lID is boxed into the object array, and the serializer writes it as digits, so an
            ' lID of 7 is sent as the text 7.
            Dim results() As Object = Me.Invoke("Sheets__Load", New Object() {sCode, lID})
            ' A String reply may be Nothing if the response element is empty or nil, so callers
            ' should test it before use.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Passes Nothing as userState.
            Me.Sheets__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        Public Overloads Sub Sheets__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The delegate is created lazily on the first async load and reused by later loads on
            ' the same instance.
            If (Me.Sheets__LoadOperationCompleted Is Nothing) Then
                Me.Sheets__LoadOperationCompleted = AddressOf Me.OnSheets__LoadOperationCompleted
            End If
            ' Several loads can be outstanding at once. The caller tells their completions apart
            ' by the userState each was started with.
            Me.InvokeAsync("Sheets__Load", New Object() {sCode, lID}, Me.Sheets__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__LoadOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field, so the event args are only built when someone
            ' listens.
            If (Not (Me.Sheets__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sheets__LoadCompleted(Me, New Sheets__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second argument is named lSID, not lID, and the wrapped style sends it as an element
        ''' with that name, so the two are not interchangeable on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sheets__Load_Titles", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Load_Titles(ByVal sCode As String, ByVal lSID As Long) As String
            ' Invoke looks up Sheets__Load_Titles by this exact string; a typo would fail at run
            ' time, not at compile time.
            Dim results() As Object = Me.Invoke("Sheets__Load_Titles", New Object() {sCode, lSID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long)
            ' Forwards to the overload below with no caller state.
            Me.Sheets__Load_TitlesAsync(sCode, lSID, Nothing)
        End Sub
        
        Public Overloads Sub Sheets__Load_TitlesAsync(ByVal sCode As String, ByVal lSID As Long, ByVal userState As Object)
            ' Created on first use; later calls skip the AddressOf and reuse the same delegate.
            If (Me.Sheets__Load_TitlesOperationCompleted Is Nothing) Then
                Me.Sheets__Load_TitlesOperationCompleted = AddressOf Me.OnSheets__Load_TitlesOperationCompleted
            End If
            ' userState passes through the base class unchanged and reappears in the event args.
            Me.InvokeAsync("Sheets__Load_Titles", New Object() {sCode, lSID}, Me.Sheets__Load_TitlesOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__Load_TitlesOperationCompleted(ByVal arg As Object)
            ' When nothing handles Sheets__Load_TitlesCompleted, the title string that came back
            ' is discarded.
            If (Not (Me.Sheets__Load_TitlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sheets__Load_TitlesCompleted(Me, New Sheets__Load_TitlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as the sheet calls; only the action name differs, and it
        ''' must match the service's operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sCode and sData are sent in this order; swapping them would still serialize, because
            ' both are strings, but the server would get each value under the other's element
            ' name.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Insert", New Object() {sCode, sData})
            ' CType turns the boxed xs:long reply into a Long, so a reply of 305 returns 305.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Passes Nothing as userState.
            Me.Discount_Promotions__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The cached delegate keeps promotion inserts separate from sheet inserts, which have
            ' their own field and event.
            If (Me.Discount_Promotions__InsertOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__InsertOperationCompleted = AddressOf Me.OnDiscount_Promotions__InsertOperationCompleted
            End If
            ' Runs without blocking; the Long reply is delivered through
            ' Discount_Promotions__InsertCompleted.
            Me.InvokeAsync("Discount_Promotions__Insert", New Object() {sCode, sData}, Me.Discount_Promotions__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__InsertOperationCompleted(ByVal arg As Object)
            ' The completion is silent if no handler is attached to
            ' Discount_Promotions__InsertCompleted.
            If (Not (Me.Discount_Promotions__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__InsertCompleted(Me, New Discount_Promotions__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares its signature with Sheets__Update; only the action, the method name and the event
        ''' set differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Blocks until the server answers; SOAP faults come back as exceptions, not as a False
            ' result.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Update", New Object() {sCode, sData})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with Nothing as the caller state.
            Me.Discount_Promotions__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Lazily binds the completion handler once per instance.
            If (Me.Discount_Promotions__UpdateOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__UpdateOperationCompleted = AddressOf Me.OnDiscount_Promotions__UpdateOperationCompleted
            End If
            ' The same array layout as the blocking Discount_Promotions__Update, sCode then sData.
            Me.InvokeAsync("Discount_Promotions__Update", New Object() {sCode, sData}, Me.Discount_Promotions__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__UpdateOperationCompleted(ByVal arg As Object)
            ' Skips building the event args when no one listens.
            If (Not (Me.Discount_Promotions__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__UpdateCompleted(Me, New Discount_Promotions__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sDCode is sent as its own element next to sCode. The three Lookup variants take the same
        ''' arguments and differ only in action name and reply type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Lookup", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup(ByVal sCode As String, ByVal sDCode As String) As String
            ' Invoke matches the string Discount_Promotions__Lookup to this method, not to the _v2
            ' or _v3 method, so each variant keeps its own attribute settings.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup", New Object() {sCode, sDCode})
            ' Returns the reply as a String; it may be Nothing if the server sends no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String)
            ' Passes Nothing as userState.
            Me.Discount_Promotions__LookupAsync(sCode, sDCode, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__LookupAsync(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            ' This delegate field is separate from those of the _v2 and _v3 lookups.
            If (Me.Discount_Promotions__LookupOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LookupOperationCompleted = AddressOf Me.OnDiscount_Promotions__LookupOperationCompleted
            End If
            ' The reply is delivered later through Discount_Promotions__LookupCompleted.
            Me.InvokeAsync("Discount_Promotions__Lookup", New Object() {sCode, sDCode}, Me.Discount_Promotions__LookupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__LookupOperationCompleted(ByVal arg As Object)
            ' Without a handler, the lookup result and any error are dropped.
            If (Not (Me.Discount_Promotions__LookupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__LookupCompleted(Me, New Discount_Promotions__LookupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElement attribute on the return marks the reply element as base64Binary, so the
        ''' serializer decodes its base64 text into bytes before Invoke returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Lookup_v2", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup_v2(ByVal sCode As String, ByVal sDCode As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The arguments are the same as for Discount_Promotions__Lookup; only the action and
            ' the decoded reply differ.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup_v2", New Object() {sCode, sDCode})
            ' results(0) already holds a Byte array, so CType is a plain reference cast with no
            ' conversion. The meaning of the bytes is up to the caller.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub Discount_Promotions__Lookup_v2Async(ByVal sCode As String, ByVal sDCode As String)
            ' Forwards with no caller state.
            Me.Discount_Promotions__Lookup_v2Async(sCode, sDCode, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__Lookup_v2Async(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            ' Lazily creates the callback for the base64 variant.
            If (Me.Discount_Promotions__Lookup_v2OperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Lookup_v2OperationCompleted = AddressOf Me.OnDiscount_Promotions__Lookup_v2OperationCompleted
            End If
            ' When it completes, the decoded bytes reach the handler through the event args, not
            ' as a return value.
            Me.InvokeAsync("Discount_Promotions__Lookup_v2", New Object() {sCode, sDCode}, Me.Discount_Promotions__Lookup_v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__Lookup_v2OperationCompleted(ByVal arg As Object)
            ' Raises nothing when Discount_Promotions__Lookup_v2Completed has no handler.
            If (Not (Me.Discount_Promotions__Lookup_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__Lookup_v2Completed(Me, New Discount_Promotions__Lookup_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The third lookup variant returns a String again, like the first one; only the action
        ''' name sets it apart from the first variant.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Lookup_v3", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Lookup_v3(ByVal sCode As String, ByVal sDCode As String) As String
            ' The method name string must match this function exactly, including the _v3 suffix.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Lookup_v3", New Object() {sCode, sDCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Discount_Promotions__Lookup_v3Async(ByVal sCode As String, ByVal sDCode As String)
            ' Passes Nothing as userState.
            Me.Discount_Promotions__Lookup_v3Async(sCode, sDCode, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__Lookup_v3Async(ByVal sCode As String, ByVal sDCode As String, ByVal userState As Object)
            ' Cached per instance, like the other callbacks.
            If (Me.Discount_Promotions__Lookup_v3OperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Lookup_v3OperationCompleted = AddressOf Me.OnDiscount_Promotions__Lookup_v3OperationCompleted
            End If
            ' Non-blocking; the String reply comes back through
            ' Discount_Promotions__Lookup_v3Completed.
            Me.InvokeAsync("Discount_Promotions__Lookup_v3", New Object() {sCode, sDCode}, Me.Discount_Promotions__Lookup_v3OperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__Lookup_v3OperationCompleted(ByVal arg As Object)
            ' No event args are built when nothing listens.
            If (Not (Me.Discount_Promotions__Lookup_v3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__Lookup_v3Completed(Me, New Discount_Promotions__Lookup_v3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loads one promotion by a Long lID, sent as xs:long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' The boxed Long stays a Long in the array, so the serializer writes it as an integer
            ' element.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load", New Object() {sCode, lID})
            ' Returns Nothing if the reply carries no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing as the caller state.
            Me.Discount_Promotions__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The callback is created once and reused by later loads.
            If (Me.Discount_Promotions__LoadOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__LoadOperationCompleted = AddressOf Me.OnDiscount_Promotions__LoadOperationCompleted
            End If
            ' Results are returned later through Discount_Promotions__LoadCompleted.
            Me.InvokeAsync("Discount_Promotions__Load", New Object() {sCode, lID}, Me.Discount_Promotions__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__LoadOperationCompleted(ByVal arg As Object)
            ' A load whose event has no handler finishes without any notice.
            If (Not (Me.Discount_Promotions__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__LoadCompleted(Me, New Discount_Promotions__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode, so the request wrapper holds a single child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Discount_Promotions__Load_All", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Discount_Promotions__Load_All(ByVal sCode As String) As String
            ' Even a single argument must go in an object array, because Invoke always takes an
            ' array of parameters.
            Dim results() As Object = Me.Invoke("Discount_Promotions__Load_All", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String)
            ' Forwards with no caller state.
            Me.Discount_Promotions__Load_AllAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub Discount_Promotions__Load_AllAsync(ByVal sCode As String, ByVal userState As Object)
            ' The callback is bound lazily on the first async call.
            If (Me.Discount_Promotions__Load_AllOperationCompleted Is Nothing) Then
                Me.Discount_Promotions__Load_AllOperationCompleted = AddressOf Me.OnDiscount_Promotions__Load_AllOperationCompleted
            End If
            ' The one-element array mirrors the blocking call above.
            Me.InvokeAsync("Discount_Promotions__Load_All", New Object() {sCode}, Me.Discount_Promotions__Load_AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnDiscount_Promotions__Load_AllOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.Discount_Promotions__Load_AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Discount_Promotions__Load_AllCompleted(Me, New Discount_Promotions__Load_AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only sCode and returns the server's String reply unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Check", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Check(ByVal sCode As String) As String
            ' Blocks the calling thread; on a UI thread, the async form avoids freezing the
            ' window.
            Dim results() As Object = Me.Invoke("CC__Check", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String)
            ' Passes Nothing as userState.
            Me.CC__CheckAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub CC__CheckAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate is cached in its own field for CC__Check.
            If (Me.CC__CheckOperationCompleted Is Nothing) Then
                Me.CC__CheckOperationCompleted = AddressOf Me.OnCC__CheckOperationCompleted
            End If
            ' The completion runs on the context that started the call.
            Me.InvokeAsync("CC__Check", New Object() {sCode}, Me.CC__CheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__CheckOperationCompleted(ByVal arg As Object)
            ' A check with no handler on CC__CheckCompleted gives no result to anyone.
            If (Not (Me.CC__CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__CheckCompleted(Me, New CC__CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as CC__Check: one string goes in and one string comes back, under a different
        ''' action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Login", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Login(ByVal sCode As String) As String
            ' The string CC__Login picks this method's attribute, so the request carries the login
            ' action, not the check action.
            Dim results() As Object = Me.Invoke("CC__Login", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String)
            ' Forwards with no caller state.
            Me.CC__LoginAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub CC__LoginAsync(ByVal sCode As String, ByVal userState As Object)
            ' Bound once per instance and reused by later calls.
            If (Me.CC__LoginOperationCompleted Is Nothing) Then
                Me.CC__LoginOperationCompleted = AddressOf Me.OnCC__LoginOperationCompleted
            End If
            ' The reply string is delivered through CC__LoginCompleted.
            Me.InvokeAsync("CC__Login", New Object() {sCode}, Me.CC__LoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__LoginOperationCompleted(ByVal arg As Object)
            ' Drops the reply when no handler is attached.
            If (Not (Me.CC__LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CC__LoginCompleted(Me, New CC__LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three arguments in the order sCode, lID, sBy; lID goes as xs:long and the others as
        ''' strings, each element named after its parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/CC__Approve", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CC__Approve(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String) As Boolean
            ' The array order sCode, lID, sBy must match the parameter order, or values would be
            ' serialized under the wrong element names.
            Dim results() As Object = Me.Invoke("CC__Approve", New Object() {sCode, lID, sBy})
            ' A Boolean reply; a SOAP fault raises an exception instead of returning False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String)
            ' Passes Nothing as userState.
            Me.CC__ApproveAsync(sCode, lID, sBy, Nothing)
        End Sub
        
        Public Overloads Sub CC__ApproveAsync(ByVal sCode As String, ByVal lID As Long, ByVal sBy As String, ByVal userState As Object)
            ' The callback is created lazily and shared by all async approvals on this instance.
            If (Me.CC__ApproveOperationCompleted Is Nothing) Then
                Me.CC__ApproveOperationCompleted = AddressOf Me.OnCC__ApproveOperationCompleted
            End If
            ' The same three-element array as the blocking call; the Boolean result arrives
            ' through CC__ApproveCompleted.
            Me.InvokeAsync("CC__Approve", New Object() {sCode, lID, sBy}, Me.CC__ApproveOperationCompleted, userState)
        End Sub
        
        Private Sub OnCC__ApproveOperationCompleted(ByVal arg As Object)
            ' Without a handler, an approval's result and any error are lost.
            If (Not (Me.CC__ApproveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler should check Error and Cancelled before reading the Boolean from the
                ' event args.
                RaiseEvent CC__ApproveCompleted(Me, New CC__ApproveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
