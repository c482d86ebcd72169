' Sends each remote SOAP operation of the service as a request and returns the decoded reply, for
' Dispatch_Center, Logging, complaint, Accounts adjustment and Goa calls. Every operation comes in
' three forms: a blocking function that passes its arguments to Invoke and casts the first result,
' a short Async overload that forwards with a Nothing user state, and a full Async overload that
' starts InvokeAsync with a per-operation callback. When an asynchronous call ends, the matching
' private On...OperationCompleted method wraps the base class's InvokeCompletedEventArgs in an
' operation-specific argument object and raises that operation's Completed event. The callback
' fields and event handlers belong to the proxy instance, and every call of the same operation on
' that instance shares them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Dispatch_Center__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load(ByVal sCode As String, ByVal sData As String) As String
            ' Invoke finds this method by the name string through reflection to read its
            ' SoapDocumentMethod attribute, so the string must stay equal to the method's own
            ' name. The object array is written in parameter order as child elements of the
            ' wrapped request. A SOAP fault arrives as a thrown SoapException, not as a return
            ' value.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load", New Object() {sCode, sData})
            ' results(0) holds the deserialized return value. A reply with no value leaves it
            ' Nothing, and CType passes that on as a Nothing string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with userState Nothing, so the completion event cannot tell this call apart
            ' from other calls of the same operation.
            Me.Dispatch_Center__LoadAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and reused afterwards,
            ' so every Dispatch_Center__Load completion on this instance goes through one
            ' delegate.
            If (Me.Dispatch_Center__LoadOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__LoadOperationCompleted = AddressOf Me.OnDispatch_Center__LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. The completion callback is posted through the
            ' SynchronizationContext captured when the call starts, so a call started on a UI
            ' thread finishes on that thread. A non-null userState must be unique among this
            ' proxy's outstanding calls, because it also serves as the key for CancelAsync.
            Me.InvokeAsync("Dispatch_Center__Load", New Object() {sCode, sData}, Me.Dispatch_Center__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished Dispatch_Center__Load call and receives the
        ''' InvokeCompletedEventArgs built by the base class as a plain Object.
        ''' </summary>
        Private Sub OnDispatch_Center__LoadOperationCompleted(ByVal arg As Object)
            ' Dispatch_Center__LoadCompletedEvent is the backing delegate VB creates for the
            ' Dispatch_Center__LoadCompleted event. When nobody has subscribed, the reply is
            ' dropped without notice, and so is any error.
            If (Not (Me.Dispatch_Center__LoadCompletedEvent) Is Nothing) Then
                ' The cast always succeeds here, because the base class passes exactly this type
                ' to its completion callbacks.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged. A failed or
                ' cancelled call still raises the event, with Error or Cancelled set in place of a
                ' usable result.
                RaiseEvent Dispatch_Center__LoadCompleted(Me, New Dispatch_Center__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Dispatch_Center__Update_DLocs", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_DLocs(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String) As String
            ' Three strings go out in the order sCode, sLoc, DLocs. Swapping array entries would
            ' send each value under another parameter's element name without any error on this
            ' side.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs})
            ' The reply is read as a single string. Any structure inside it is left for the caller
            ' to parse.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String)
            ' Convenience overload: the completion event will report a Nothing UserState.
            Me.Dispatch_Center__Update_DLocsAsync(sCode, sLoc, DLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String, ByVal userState As Object)
            ' A Nothing field means no asynchronous Dispatch_Center__Update_DLocs call has yet run
            ' on this instance.
            If (Me.Dispatch_Center__Update_DLocsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_DLocsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_DLocsOperationCompleted
            End If
            ' The operation name and the array order must match the synchronous
            ' Dispatch_Center__Update_DLocs, because InvokeAsync reads the same method's SOAP
            ' attribute.
            Me.InvokeAsync("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs}, Me.Dispatch_Center__Update_DLocsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires the completion event on the context captured when the call started.
        ''' </summary>
        Private Sub OnDispatch_Center__Update_DLocsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result of an asynchronous update is lost, so callers
            ' who need the reply must subscribe before calling.
            If (Not (Me.Dispatch_Center__Update_DLocsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__Update_DLocsCompleted(Me, New Dispatch_Center__Update_DLocsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Dispatch_Center__Update_Settings", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String) As String
            ' sSettings is sent as one string element. The proxy neither validates nor reshapes
            ' it.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String)
            ' Forwards with no user state, so concurrent settings updates cannot be told apart in
            ' the completion event.
            Me.Dispatch_Center__Update_SettingsAsync(sCode, sLoc, sSettings, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String, ByVal userState As Object)
            ' Created lazily and kept for the life of the proxy, so repeated calls allocate no new
            ' delegate.
            If (Me.Dispatch_Center__Update_SettingsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_SettingsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_SettingsOperationCompleted
            End If
            ' The three arguments are boxed in signature order, exactly as in the synchronous
            ' call.
            Me.InvokeAsync("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings}, Me.Dispatch_Center__Update_SettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_SettingsOperationCompleted(ByVal arg As Object)
            ' Only subscribers attached by the time the call completes are notified, so handlers
            ' added later miss replies already delivered.
            If (Not (Me.Dispatch_Center__Update_SettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__Update_SettingsCompleted(Me, New Dispatch_Center__Update_SettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Logging__Mini_Save", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Save(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single) As String
            ' P_Version keeps its Single type when boxed, so the request carries it as a
            ' single-precision float rather than a Double. The user id and log text travel as
            ' plain strings.
            Dim results() As Object = Me.Invoke("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version})
            ' A missing reply value becomes a Nothing string rather than an exception.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single)
            ' Passes Nothing as userState, which leaves no way to cancel this particular call by
            ' its state object.
            Me.Logging__Mini_SaveAsync(sCode, User_ID, Action_Log, P_Version, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single, ByVal userState As Object)
            ' The delegate field guarantees that each Logging__Mini_Save completion goes back to
            ' this instance's handler.
            If (Me.Logging__Mini_SaveOperationCompleted Is Nothing) Then
                Me.Logging__Mini_SaveOperationCompleted = AddressOf Me.OnLogging__Mini_SaveOperationCompleted
            End If
            ' The boxed Single inside the object array is what the serializer reads, so the value
            ' is not widened before it is sent.
            Me.InvokeAsync("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version}, Me.Logging__Mini_SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogging__Mini_SaveOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler exists. Otherwise any exception held in
            ' Error is never observed.
            If (Not (Me.Logging__Mini_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logging__Mini_SaveCompleted(Me, New Logging__Mini_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Logging__Mini_Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Load(ByVal sCode As String, ByVal oDate As Date) As String
            ' oDate is serialized as an XML dateTime, so the time of day is sent as well as the
            ' date. Two values on the same calendar day but at different times produce different
            ' requests.
            Dim results() As Object = Me.Invoke("Logging__Mini_Load", New Object() {sCode, oDate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date)
            ' Forwards with a Nothing userState.
            Me.Logging__Mini_LoadAsync(sCode, oDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date, ByVal userState As Object)
            ' Only the first asynchronous Logging__Mini_Load call on a proxy assigns this field;
            ' later calls reuse it.
            If (Me.Logging__Mini_LoadOperationCompleted Is Nothing) Then
                Me.Logging__Mini_LoadOperationCompleted = AddressOf Me.OnLogging__Mini_LoadOperationCompleted
            End If
            ' The Date is boxed unchanged, so its time portion and kind go to the serializer as
            ' they are.
            Me.InvokeAsync("Logging__Mini_Load", New Object() {sCode, oDate}, Me.Logging__Mini_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogging__Mini_LoadOperationCompleted(ByVal arg As Object)
            ' Skips creating event arguments entirely when there is no subscriber.
            If (Not (Me.Logging__Mini_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logging__Mini_LoadCompleted(Me, New Logging__Mini_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/complaint__Fetch", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean) As String
            ' dMonth, sLocs and oUse_Date are only forwarded. Any difference the Boolean makes is
            ' decided by the service, and the proxy applies no filtering of its own.
            Dim results() As Object = Me.Invoke("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean)
            ' The flag is forwarded unchanged alongside a Nothing user state.
            Me.complaint__FetchAsync(sCode, dMonth, sLocs, oUse_Date, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean, ByVal userState As Object)
            ' Each operation has its own callback field, so complaint__Fetch completions never
            ' raise complaint__Fetch_v2Completed.
            If (Me.complaint__FetchOperationCompleted Is Nothing) Then
                Me.complaint__FetchOperationCompleted = AddressOf Me.Oncomplaint__FetchOperationCompleted
            End If
            ' Four arguments are sent in signature order: a date, a string and a Boolean after
            ' sCode.
            Me.InvokeAsync("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date}, Me.complaint__FetchOperationCompleted, userState)
        End Sub
        
        Private Sub Oncomplaint__FetchOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the fetched text is discarded.
            If (Not (Me.complaint__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent complaint__FetchCompleted(Me, New complaint__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/complaint__Fetch_v2", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String) As String
            ' Takes a start and an end date instead of one month and a flag. Nothing here checks
            ' that oStart precedes oEnd, so an inverted range reaches the service unchanged.
            Dim results() As Object = Me.Invoke("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String)
            ' Same range and locations, with no user state to tell overlapping fetches apart.
            Me.complaint__Fetch_v2Async(sCode, oStart, oEnd, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The callback field for this operation is separate from complaint__Fetch's field,
            ' even though the two calls look alike.
            If (Me.complaint__Fetch_v2OperationCompleted Is Nothing) Then
                Me.complaint__Fetch_v2OperationCompleted = AddressOf Me.Oncomplaint__Fetch_v2OperationCompleted
            End If
            ' oStart and oEnd are boxed as Date values and sent with their full time of day.
            Me.InvokeAsync("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs}, Me.complaint__Fetch_v2OperationCompleted, userState)
        End Sub
        
        Private Sub Oncomplaint__Fetch_v2OperationCompleted(ByVal arg As Object)
            ' The result arrives only through the event, so an unsubscribed caller cannot retrieve
            ' it.
            If (Not (Me.complaint__Fetch_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent complaint__Fetch_v2Completed(Me, New complaint__Fetch_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts__Auth_Adjustment", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment(ByVal sCode As String, ByVal sCall_ID As String) As String
            ' sCall_ID is sent as a string here, while the Insert and Delete operations take the
            ' call id as a Long.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String)
            ' Forwards with a Nothing userState.
            Me.Accounts__Auth_AdjustmentAsync(sCode, sCall_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            ' The callback is created once per instance and reused by every later call of this
            ' operation.
            If (Me.Accounts__Auth_AdjustmentOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_AdjustmentOperationCompleted = AddressOf Me.OnAccounts__Auth_AdjustmentOperationCompleted
            End If
            ' Two string arguments go out in signature order, and the reply comes back as a string
            ' through the event.
            Me.InvokeAsync("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_AdjustmentOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__Auth_AdjustmentOperationCompleted(ByVal arg As Object)
            ' Raises nothing if no handler is attached.
            If (Not (Me.Accounts__Auth_AdjustmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_AdjustmentCompleted(Me, New Accounts__Auth_AdjustmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts__Auth_Adjustment__v2", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__v2(ByVal sCode As String, ByVal sCall_ID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The XmlElement attribute on the return type declares the reply element as
            ' base64Binary, so the serializer decodes its text into raw bytes. For example, a
            ' reply of AQID yields the three bytes 1, 2, 3.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID})
            ' CType here is a reference conversion, so an absent element gives Nothing rather than
            ' an empty array. Test for Nothing before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String)
            ' Same arguments as Accounts__Auth_Adjustment, but the completion carries a byte array
            ' instead of a string.
            Me.Accounts__Auth_Adjustment__v2Async(sCode, sCall_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            ' This operation uses its own callback field, separate from the string-returning
            ' Accounts__Auth_Adjustment.
            If (Me.Accounts__Auth_Adjustment__v2OperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__v2OperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__v2OperationCompleted
            End If
            ' The operation name string must match the synchronous method exactly, because the
            ' reply type comes from that method's signature.
            Me.InvokeAsync("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_Adjustment__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__Auth_Adjustment__v2OperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the decoded bytes are dropped.
            If (Not (Me.Accounts__Auth_Adjustment__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__v2Completed(Me, New Accounts__Auth_Adjustment__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts__Auth_Adjustment__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Insert(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double) As Boolean
            ' Call_ID is a Long and Auth_Adj a Double. A caller compiled with Option Strict Off
            ' can pass strings here, and they are converted at the call site, which throws
            ' InvalidCastException when the text is not numeric.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj})
            ' Converting Nothing to Boolean yields False, so a missing return value looks the same
            ' as the service reporting False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double)
            ' Forwards the numeric id and amount with a Nothing userState.
            Me.Accounts__Auth_Adjustment__InsertAsync(sCode, Call_ID, Auth_Adj, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double, ByVal userState As Object)
            ' The delegate is built on the first asynchronous insert and kept for later ones.
            If (Me.Accounts__Auth_Adjustment__InsertOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__InsertOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__InsertOperationCompleted
            End If
            ' Call_ID stays boxed as a Long and Auth_Adj as a Double, so their XML types follow
            ' the signature.
            Me.InvokeAsync("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj}, Me.Accounts__Auth_Adjustment__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__Auth_Adjustment__InsertOperationCompleted(ByVal arg As Object)
            ' Only attached handlers learn whether the insert returned True or False.
            If (Not (Me.Accounts__Auth_Adjustment__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__InsertCompleted(Me, New Accounts__Auth_Adjustment__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Accounts__Auth_Adjustment__Delete", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Delete(ByVal sCode As String, ByVal Call_ID As Long) As Boolean
            ' The call is identified by its Long id alone. The Boolean reply is the only sign of
            ' whether anything was removed.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID})
            ' As with Insert, an empty return element reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long)
            ' Forwards with no user state.
            Me.Accounts__Auth_Adjustment__DeleteAsync(sCode, Call_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal userState As Object)
            ' Separate field, so insert and delete completions on one proxy never cross.
            If (Me.Accounts__Auth_Adjustment__DeleteOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__DeleteOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__DeleteOperationCompleted
            End If
            ' Two arguments go out in signature order: sCode, then the Long id.
            Me.InvokeAsync("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID}, Me.Accounts__Auth_Adjustment__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__Auth_Adjustment__DeleteOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the delete outcome is discarded.
            If (Not (Me.Accounts__Auth_Adjustment__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__DeleteCompleted(Me, New Accounts__Auth_Adjustment__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Goa_Add_New", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New(ByVal Acc As String, ByVal Con As Integer) As Boolean
            ' Con is an Integer in this operation. Goa_Add_New__v2 takes the same two arguments
            ' with Con as a String, and both return a Boolean.
            Dim results() As Object = Me.Invoke("Goa_Add_New", New Object() {Acc, Con})
            ' A missing Boolean in the reply converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer)
            ' Forwards with a Nothing userState.
            Me.Goa_Add_NewAsync(Acc, Con, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_NewAsync(ByVal Acc As String, ByVal Con As Integer, ByVal userState As Object)
            ' Created once for each proxy instance.
            If (Me.Goa_Add_NewOperationCompleted Is Nothing) Then
                Me.Goa_Add_NewOperationCompleted = AddressOf Me.OnGoa_Add_NewOperationCompleted
            End If
            ' Unlike the operations above, there is no sCode argument. Only Acc and the Integer
            ' Con are sent.
            Me.InvokeAsync("Goa_Add_New", New Object() {Acc, Con}, Me.Goa_Add_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_Add_NewOperationCompleted(ByVal arg As Object)
            ' Raises the completion event only when someone is listening.
            If (Not (Me.Goa_Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Add_NewCompleted(Me, New Goa_Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Goa_Add_New__v2", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Add_New__v2(ByVal Acc As String, ByVal Con As String) As Boolean
            ' Con travels as text here, so values such as leading zeros, which the Integer form of
            ' Goa_Add_New would lose, reach the service as written.
            Dim results() As Object = Me.Invoke("Goa_Add_New__v2", New Object() {Acc, Con})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String)
            ' Forwards both strings with no user state.
            Me.Goa_Add_New__v2Async(Acc, Con, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_Add_New__v2Async(ByVal Acc As String, ByVal Con As String, ByVal userState As Object)
            ' Each version keeps its own callback field, so v1 and v2 completions raise different
            ' events.
            If (Me.Goa_Add_New__v2OperationCompleted Is Nothing) Then
                Me.Goa_Add_New__v2OperationCompleted = AddressOf Me.OnGoa_Add_New__v2OperationCompleted
            End If
            ' The string Con is boxed as is and serialized as a string element.
            Me.InvokeAsync("Goa_Add_New__v2", New Object() {Acc, Con}, Me.Goa_Add_New__v2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_Add_New__v2OperationCompleted(ByVal arg As Object)
            ' An unsubscribed caller never sees the Boolean reply.
            If (Not (Me.Goa_Add_New__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_Add_New__v2Completed(Me, New Goa_Add_New__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Goa_Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Update(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String) As Boolean
            ' Acc, New_Acc and Contact are sent in that order, so both the old and the new Acc
            ' value travel in one request.
            Dim results() As Object = Me.Invoke("Goa_Update", New Object() {Acc, New_Acc, Contact})
            ' False comes back both when the service returns False and when the element is empty.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String)
            ' Forwards with a Nothing userState.
            Me.Goa_UpdateAsync(Acc, New_Acc, Contact, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Goa_UpdateAsync(ByVal Acc As String, ByVal New_Acc As String, ByVal Contact As String, ByVal userState As Object)
            ' The delegate is assigned on the first asynchronous update and reused afterwards.
            If (Me.Goa_UpdateOperationCompleted Is Nothing) Then
                Me.Goa_UpdateOperationCompleted = AddressOf Me.OnGoa_UpdateOperationCompleted
            End If
            ' Three strings go out in signature order. The proxy does not compare Acc with
            ' New_Acc.
            Me.InvokeAsync("Goa_Update", New Object() {Acc, New_Acc, Contact}, Me.Goa_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGoa_UpdateOperationCompleted(ByVal arg As Object)
            ' The update result reaches the caller only through the event.
            If (Not (Me.Goa_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Goa_UpdateCompleted(Me, New Goa_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Goa_Conlist_Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Goa_Conlist_Load(ByRef o As DataSet) As String
            ' The ByRef DataSet is sent as the request's only parameter and also comes back in the
            ' reply. Invoke returns an array whose first slot is the return value and whose later
            ' slots hold ByRef parameters in declaration order, so here it has two slots.
            Dim results() As Object = Me.Invoke("Goa_Conlist_Load", New Object() {o})
            ' results(1) is the DataSet returned by the service. It replaces the caller's
            ' reference rather than filling the object passed in, and a reply without one sets the
            ' caller's variable to Nothing.
            o = CType(results(1),DataSet)
            ' The string return value is read after o has been assigned, so both outputs are set
            ' when the function returns.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Goa_Conlist_LoadAsync(ByVal o As DataSet)
            ' The DataSet is passed ByVal here and forwarded with a Nothing user state. The
            ' caller's variable is therefore never replaced, and any returned data can arrive only
            ' through the completion event.
            Me.Goa_Conlist_LoadAsync(o, Nothing)
        End Sub
        
    End Class
    
End Namespace
