Option Strict On
Option Explicit On


Namespace LS_Detail_b
    
    ''' <summary>
    ''' This is the client for the LSSoap binding. Every operation sends the same three values
    ''' (sBox, sCode, Loc_Id) and receives a string. The Load operations also send back a new sBox.
    ''' Each operation has a blocking form and an Async form whose outcome arrives through its own
    ''' Completed event. The binding name, action strings and namespaces on the methods must match
    ''' the service's contract exactly, or the server will not recognise the calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LSSoap", [Namespace]:="http://ws.vendor.example/pserv/")>  _
    Public Class LS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has its own completion callback, kept so repeated Async calls reuse one
        ''' delegate.
        ''' </summary>
        Private lsd__Save_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled only by lsd__Load_Company_InfoAsync and read only there. Like each field in this
        ''' group, it pairs one operation's four-argument Async overload with that operation's
        ''' completion handler, and it stays Nothing until that overload first runs.
        ''' </summary>
        Private lsd__Load_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Comp_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_MSA_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Company_OthOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_loc_ZipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_MSAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Loc_AddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' If two operations' Async methods shared one of these fields, whichever ran first would
        ''' fix the handler. The other operation's replies would then raise the wrong Completed
        ''' event, so each operation keeps its own field.
        ''' </summary>
        Private lsd__Save_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The double underscore follows the operation name lsd__Save_Oth__Disp. The field is
        ''' private, so its spelling only has to agree with the Async method that fills and reads
        ''' it.
        ''' </summary>
        Private lsd__Save_Oth__DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth__ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' No lock guards these fields. If two threads make the first call of an operation at once,
        ''' both may assign. Both store a delegate to the same handler on the same instance, so the
        ''' routing comes out the same whichever write lands last.
        ''' </summary>
        Private lsd__Load_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' When True, the Url setter must leave the credential choice alone. The shadowing
        ''' UseDefaultCredentials setter sets it to True, and so does the constructor when the
        ''' configured address is not local. While it is False, pointing the client away from a
        ''' local address clears default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Invoke and InvokeAsync read Url and the credential setting when each call is made, so
        ''' values changed after construction apply from the next call on.
        ''' </summary>
        Public Sub New()
            ' The base constructor has to run first, because the Url setter used below reads
            ' MyBase.Url and may write MyBase.UseDefaultCredentials.
            MyBase.New
            ' The address comes from application settings and is assigned through the shadowing
            ' Url property. The If below then decides the credential setting from that address.
            Me.Url = My.MySettings.Default.TPop_b_LS_Detail_LS
            ' With a local configured address, default credentials are switched on but recorded as
            ' not explicit. They are dropped if the client is later pointed at a non-local host.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing setter, which also sets the explicit flag to
                ' True as a side effect.
                Me.UseDefaultCredentials = true
                ' This must come after the line above. If the two were swapped, the setter would
                ' leave the flag True, and moving the client to a remote address later would keep
                ' default credentials switched on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address counts as an explicit choice. For such a client,
                ' later Url changes never alter UseDefaultCredentials, whatever address is
                ' assigned.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This is Shadows, not Overrides. Code holding the client as SoapHttpClientProtocol or
        ''' WebClientProtocol sets the base property directly and skips the credential handling
        ''' above.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Returns the base value directly. An address written through a base-typed
                ' reference skips the setter below but is still what this getter reports.
                Return MyBase.Url
            End Get
            Set
                ' This reads the old address before the assignment below replaces it. Default
                ' credentials are cleared only in one case: the client moves from a local address
                ' to a non-local one and nobody has chosen the credential setting. Example: the
                ' client starts on localhost port 8080 with the setting untouched and is then
                ' pointed at a remote host, so UseDefaultCredentials becomes False. In every other
                ' case the current setting is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property rather than the shadowing one, so
                    ' useDefaultCredentialsSetExplicitly stays False. Nothing in this class turns
                    ' default credentials back on if a local address is assigned again later.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The write comes after the check on purpose. Placed above the If, both
                ' IsLocalFileSystemWebService calls would test the new address, so the condition
                ' would need it to be local and not local at once, and credentials would never be
                ' cleared.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also Shadows, so it only runs through a reference typed as LS. Any assignment, even of
        ''' the current value, marks the choice as explicit, and from then on address changes keep
        ''' it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reads the base value, so it also shows the False written by the Url setter, even
                ' though that write leaves useDefaultCredentialsSetExplicitly at False.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Writes the base property first, then records the choice, so the Url setter
                ' leaves this value in place from now on.
                MyBase.UseDefaultCredentials = value
                ' Outside the constructor, nothing writes False to this flag. A caller's
                ' assignment here therefore keeps it True for the life of the client.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per asynchronous call of the matching operation. Only calls made through the
        ''' Async methods raise it; the blocking methods never do.
        ''' </summary>
        Public Event lsd__Save_Company_InfoCompleted As lsd__Save_Company_InfoCompletedEventHandler
        
        ''' <summary>
        ''' The backing field behind this event is read when the completion callback runs, not when
        ''' the call starts. A handler attached after lsd__Load_Company_InfoAsync returns, but
        ''' before the reply arrives, still receives that call's outcome.
        ''' </summary>
        Public Event lsd__Load_Company_InfoCompleted As lsd__Load_Company_InfoCompletedEventHandler
        
        Public Event lsd__Save_Comp_OthCompleted As lsd__Save_Comp_OthCompletedEventHandler
        
        Public Event lsd__Save_MSA_ZipCompleted As lsd__Save_MSA_ZipCompletedEventHandler
        
        Public Event lsd__Load_Company_OthCompleted As lsd__Load_Company_OthCompletedEventHandler
        
        ''' <summary>
        ''' Handlers run in the order they were attached for each completion. An exception thrown by
        ''' one skips the handlers after it and propagates out of this class's completion callback.
        ''' </summary>
        Public Event lsd__Load_loc_ZipCompleted As lsd__Load_loc_ZipCompletedEventHandler
        
        Public Event lsd__Save_Loc_MSACompleted As lsd__Save_Loc_MSACompletedEventHandler
        
        Public Event lsd__Load_Loc_MSACompleted As lsd__Load_Loc_MSACompletedEventHandler
        
        Public Event lsd__Save_Loc_AddCompleted As lsd__Save_Loc_AddCompletedEventHandler
        
        Public Event lsd__Load_Loc_AddCompleted As lsd__Load_Loc_AddCompletedEventHandler
        
        ''' <summary>
        ''' A handler removed with RemoveHandler before a call finishes is not called for that call,
        ''' since both the handler check and the raise happen at completion.
        ''' </summary>
        Public Event lsd__Save_Lock_GenCompleted As lsd__Save_Lock_GenCompletedEventHandler
        
        Public Event lsd__Save_Lock_ServCompleted As lsd__Save_Lock_ServCompletedEventHandler
        
        Public Event lsd__Load_Lock_GenCompleted As lsd__Load_Lock_GenCompletedEventHandler
        
        Public Event lsd__Load_Lock_ServCompleted As lsd__Load_Lock_ServCompletedEventHandler
        
        ''' <summary>
        ''' Each Completed event is raised with this client as sender. One handler attached to
        ''' several clients can use the sender to tell which client finished the call.
        ''' </summary>
        Public Event lsd__Save_Oth_BillingCompleted As lsd__Save_Oth_BillingCompletedEventHandler
        
        Public Event lsd__Load_Oth_BillingCompleted As lsd__Load_Oth_BillingCompletedEventHandler
        
        Public Event lsd__Save_Oth__DispCompleted As lsd__Save_Oth__DispCompletedEventHandler
        
        Public Event lsd__Load_Oth_DispCompleted As lsd__Load_Oth_DispCompletedEventHandler
        
        Public Event lsd__Save_Oth__ShipCompleted As lsd__Save_Oth__ShipCompletedEventHandler
        
        Public Event lsd__Load_Oth_ShipCompleted As lsd__Load_Oth_ShipCompletedEventHandler
        
        ''' <summary>
        ''' For this Load operation, the Results passed into the event arguments hold the reply
        ''' values in the order the blocking form reads them: element 0 is the returned string and
        ''' element 1 is the reloaded sBox.
        ''' </summary>
        Public Event lsd__Load_PartsCompleted As lsd__Load_PartsCompletedEventHandler
        
        Public Event lsd__Save_PartsCompleted As lsd__Save_PartsCompletedEventHandler
        
        ''' <summary>
        ''' Loc_Id is a Single, so it carries only 24 bits of integer precision. Whole numbers above
        ''' 16,777,216 are not all representable: 16,777,217 is sent as 16,777,216. The action
        ''' string and both namespaces must match the service's contract exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Company_Info", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Company_Info(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke finds the method to describe by this name, so the string must equal the
            ' Function name exactly. The array must list the values in the same order as this
            ' method's parameters, which become the request elements. A service fault surfaces as
            ' SoapException and a transport failure as WebException, and neither is caught here.
            Dim results() As Object = Me.Invoke("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' results(0) holds the return value. Option Strict requires the explicit CType, which
            ' throws InvalidCastException if the reply element is not a string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload, so the callback caching and the InvokeAsync call
        ''' exist in one place only. The outcome is visible only through
        ''' lsd__Save_Company_InfoCompleted, so a handler must be attached before the reply comes
        ''' back.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Passes Nothing as userState, so this call cannot be singled out later by
            ' CancelAsync.
            Me.lsd__Save_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Failures while the request runs come back in the event's Error property, not as
        ''' exceptions thrown from this method. The blocking form differs here: it lets
        ''' SoapException and WebException escape to the caller.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The callback delegate is created on first use and reused for every later call of
            ' this operation. Concurrent calls are told apart only by their userState.
            If (Me.lsd__Save_Company_InfoOperationCompleted Is Nothing) Then
                ' AddressOf binds this client instance, so the cached delegate always calls back
                ' into the client that made the request.
                Me.lsd__Save_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Save_Company_InfoOperationCompleted
            End If
            ' InvokeAsync returns at once, and the outcome arrives later through the shared
            ' callback. While a call is outstanding, starting another with the same non-Nothing
            ' userState is rejected by the base class. Give each concurrent call its own state
            ' object so results can be matched and cancelled individually.
            Me.InvokeAsync("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Company_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this once for each finished call of this operation, whether the
        ''' reply succeeded or failed. arg is the InvokeCompletedEventArgs built for that call.
        ''' </summary>
        Private Sub Onlsd__Save_Company_InfoOperationCompleted(ByVal arg As Object)
            ' This is the hidden backing field VB keeps for the event, and it is Nothing when no
            ' handler is attached. In that case the outcome, including any error, is discarded
            ' without trace.
            If (Not (Me.lsd__Save_Company_InfoCompletedEvent) Is Nothing) Then
                ' The cast runs only after the handler check, so with no listener arg is never
                ' looked at. CType throws InvalidCastException if arg is of any other type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised through the synchronization context captured when the call
                ' started. In a Windows Forms application, handlers therefore run on the UI
                ' thread. Error, Cancelled and UserState are passed on unchanged, so handlers must
                ' check Error before using the results.
                RaiseEvent lsd__Save_Company_InfoCompleted(Me, New lsd__Save_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped style makes the request one element named after the operation, holding sBox,
        ''' sCode and Loc_Id as children in parameter order. Because sBox is ByRef in this method,
        ''' the wrapped reply carries an sBox element besides the result, which is why results has
        ''' two entries here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Company_Info", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Info(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The array carries the value sBox has on entry. The ByRef link to the caller's
            ' variable is used only afterwards, when results(1) is written back.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' results(1) is the returned sBox and results(0) the function result. The caller's
            ' variable is overwritten, so the value it sent is lost after the call.
            sBox = CType(results(1),String)
            ' If this cast throws, the line above has already overwritten sBox. A caller catching
            ' the exception sees the new sBox but gets no result string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' With Nothing as state, this call's event arguments report UserState as Nothing. With
            ' several calls outstanding, a handler cannot tell which request a given completion
            ' belongs to.
            Me.lsd__Load_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is ByVal in the asynchronous form, so no variable is updated. The reloaded sBox is
        ''' only available from the completion event's arguments.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Each operation's Async method tests only its own field. The first Load_Company_Info
            ' call creates this delegate even if other operations' delegates already exist.
            If (Me.lsd__Load_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Load_Company_InfoOperationCompleted
            End If
            ' Loc_Id is boxed as a Single here as in the blocking form. A fractional value such as
            ' 2.5 is sent as it is; nothing on this path rounds it to a whole number.
            Me.InvokeAsync("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Company_InfoOperationCompleted(ByVal arg As Object)
            ' This check runs at completion time. Example: attach a handler, start a call, then
            ' detach the handler before the reply arrives, and the reply is dropped here without
            ' the event being raised.
            If (Not (Me.lsd__Load_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The base class fills Results in the order the blocking form reads it. Handlers
                ' find the returned string at element 0 and the reloaded sBox at element 1.
                RaiseEvent lsd__Load_Company_InfoCompleted(Me, New lsd__Load_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use sends plain XML shaped by the parameter types, without SOAP encoding type
        ''' attributes. Changing Use or ParameterStyle on one method changes the XML that operation
        ''' sends, so it would no longer match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Comp_Oth", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Comp_Oth(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save operations return only the function result. sBox is sent unchanged and nothing
            ' in the reply is written back to it.
            Dim results() As Object = Me.Invoke("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id})
            ' Because sBox is ByVal here, the wrapped reply carries only the result element.
            ' results has a single entry, and element 0 is all there is to read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Comp_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The three-argument overload above reaches this method with userState Nothing, so every
        ''' path to InvokeAsync for Save_Comp_Oth goes through here.
        ''' </summary>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Comp_OthOperationCompleted Is Nothing) Then
                Me.lsd__Save_Comp_OthOperationCompleted = AddressOf Me.Onlsd__Save_Comp_OthOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Comp_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Comp_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Comp_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied straight from invokeArgs, and
                ' nothing here looks at Error. A failed call raises the event just as a successful
                ' one does.
                RaiseEvent lsd__Save_Comp_OthCompleted(Me, New lsd__Save_Comp_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action is the shared namespace followed by the operation name, the same pattern each
        ''' operation in this class uses. The request and response elements are qualified by that
        ''' namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_MSA_Zip", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_MSA_Zip(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Blocks the calling thread until the reply arrives or the base Timeout runs out.
            ' Called from a Windows Forms UI thread, the window stops responding for that time.
            Dim results() As Object = Me.Invoke("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id})
            ' A reply whose result element is absent or nil deserializes to Nothing. CType of
            ' Nothing to String gives Nothing rather than throwing, so callers can receive Nothing
            ' as well as text.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_MSA_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_MSA_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Save_MSA_ZipOperationCompleted = AddressOf Me.Onlsd__Save_MSA_ZipOperationCompleted
            End If
            ' InvokeAsync looks this name up among the class's methods, so it must name the
            ' blocking lsd__Save_MSA_Zip. That method's attribute supplies the action and
            ' namespaces for the async request too.
            Me.InvokeAsync("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_MSA_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_MSA_ZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_MSA_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_MSA_ZipCompleted(Me, New lsd__Save_MSA_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' As in the other Load operations, the request still sends sBox first. The service
        ''' receives the caller's current sBox, and the reply replaces it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Company_Oth", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Oth(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same reply shape as the other Load operations: element 1 replaces sBox, element 0 is
            ' returned.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id})
            ' Example: a caller holding sBox = "A" whose reply carries "B" in element 1 ends with
            ' sBox = "B". If that element deserializes as Nothing, the caller's sBox becomes
            ' Nothing too.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Company_OthOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_OthOperationCompleted = AddressOf Me.Onlsd__Load_Company_OthOperationCompleted
            End If
            ' The reloaded sBox for this call appears only in the completion event's arguments.
            Me.InvokeAsync("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_OthOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like every handler here, it raises only its own operation's event. Subscribing to
        ''' lsd__Load_Company_OthCompleted does not report replies of the other Load operations.
        ''' </summary>
        Private Sub Onlsd__Load_Company_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Company_OthCompleted(Me, New lsd__Load_Company_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string keeps the same lowercase loc as the Function name, and this
        ''' operation's Invoke and InvokeAsync strings must match it. Changing one spelling alone
        ''' breaks either Invoke's lookup or the service's routing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_loc_Zip", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_loc_Zip(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The lowercase "loc" is part of the operation name. Invoke's lookup and the service's
            ' match are both case-sensitive, so the spelling must stay as it is.
            Dim results() As Object = Me.Invoke("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id})
            sBox = CType(results(1),String)
            ' Element 0 is read only after sBox is written. If the reply held a single element,
            ' the line above would throw IndexOutOfRangeException first and leave the caller's
            ' sBox unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_loc_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_loc_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Load_loc_ZipOperationCompleted = AddressOf Me.Onlsd__Load_loc_ZipOperationCompleted
            End If
            ' Each call builds a new argument array, so the values are captured when this line
            ' runs. Changing the caller's variables afterwards does not alter the request.
            Me.InvokeAsync("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_loc_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_loc_ZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_loc_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_loc_ZipCompleted(Me, New lsd__Load_loc_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Loc_MSA", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_MSA(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' An Integer passed for Loc_Id needs no cast even under Option Strict, because Integer
            ' to Single is a widening conversion in Visual Basic. The rounding above 16,777,216
            ' therefore happens silently at the call site.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Save_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Save_Loc_MSAOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_MSAOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Loc_MSAOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Loc_MSACompleted(Me, New lsd__Save_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Loc_MSA", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_MSA(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Load_Loc_MSA and Save_Loc_MSA send the same three values. Only the Load side reads a
            ' second reply element, so a caller that needs the service's sBox must use the Load
            ' form.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Load_Loc_MSAOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_MSAOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_MSAOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Loc_MSACompleted(Me, New lsd__Load_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Loc_Add", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_Add(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke uses this client's current Url. Pointing the client elsewhere between two
            ' Save_Loc_Add calls sends the second call to the new address.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Save_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Save_Loc_AddOperationCompleted
            End If
            ' The base class holds userState until the call completes and then hands it back
            ' unchanged in the event's UserState. Any object the caller keeps a reference to can
            ' be used to match the reply.
            Me.InvokeAsync("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Loc_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Loc_AddCompleted(Me, New lsd__Save_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Loc_Add", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_Add(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            ' This is the same write-back as in the other Load methods. Even when the text is
            ' unchanged, the caller's variable now holds the string from the reply, not the one it
            ' sent.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Load_Loc_AddOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Loc_AddCompleted(Me, New lsd__Load_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Save_Lock_Gen and Save_Lock_Serv take the same three values and differ only in their
        ''' names and action strings. What each does with the values is decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Lock_Gen", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Gen(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Save_Lock_GenOperationCompleted
            End If
            ' The Async form of Save_Lock_Gen sends the same three values as the blocking form.
            ' Save replies have no second element, so the event's Results holds just the returned
            ' string.
            Me.InvokeAsync("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_GenOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Lock_GenCompleted(Me, New lsd__Save_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Lock_Serv", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Serv(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Save_Lock_ServOperationCompleted
            End If
            ' Async calls of different operations run independently. A Save_Lock_Serv call and a
            ' Load_Lock_Serv call started together may complete in either order, each through its
            ' own event.
            Me.InvokeAsync("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Lock_ServCompleted(Me, New lsd__Save_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like every Load method, this one writes back only into something writable. A value that
        ''' is not writable, such as a literal or a function result, is passed through a temporary,
        ''' and the reloaded sBox is lost.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Lock_Gen", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Gen(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Load_Lock_GenOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Lock_GenOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Lock_GenCompleted(Me, New lsd__Load_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Load and Save forms of Lock_Serv differ on the wire only in the action and element
        ''' names; the request body carries the same three values for both.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Lock_Serv", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments are a new object for each completion, built from invokeArgs,
                ' so the handlers of one call never see another call's Results.
                RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Billing, Disp and Ship each have a Save and a Load operation with the same parameters.
        ''' Save_Oth_Billing keeps a single underscore, unlike the Save operations for Disp and
        ''' Ship.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Oth_Billing", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Save_Oth_BillingOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The response namespace qualifies the wrapped reply element this method is set up to
        ''' read. A reply in any other namespace would not match what it deserializes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Oth_Billing", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' The element read here is the second value of the wrapped reply. Its position follows
            ' from the ByRef parameter, with the return value placed first.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string also carries the double underscore, so the Function name, the Invoke
        ''' and InvokeAsync strings and this action must all agree.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Oth__Disp", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The operation name contains a double underscore, unlike lsd__Load_Oth_Disp. The
            ' string must keep it, because the service matches names exactly.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth__DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__DispOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__DispOperationCompleted = AddressOf Me.Onlsd__Save_Oth__DispOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' There is a single underscore before Disp here, unlike in the Save partner. Invoke looks
        ''' the method up by exact name, so copying the Save spelling into this method's strings
        ''' would make it describe the Save method instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Oth_Disp", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_DispOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_DispOperationCompleted = AddressOf Me.Onlsd__Load_Oth_DispOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_DispOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Oth_DispCompleted(Me, New lsd__Load_Oth_DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Oth__Ship", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The double underscore is part of the operation name and must match the service and
            ' the Function name exactly.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
            End If
            ' The If above runs first so that the delegate passed here is never Nothing, even on
            ' the first call.
            Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Oth_Ship", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
            ' If the reply lacks a second element, this line throws IndexOutOfRangeException after
            ' the service has already answered. The caller then gets an exception for a request
            ' the service handled.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_ShipOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_ShipOperationCompleted = AddressOf Me.Onlsd__Load_Oth_ShipOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_ShipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_ShipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Oth_ShipCompleted(Me, New lsd__Load_Oth_ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load_Parts is declared before its Save partner, unlike the other pairs. Member order has
        ''' no effect, since the binding matches on names and action strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Load_Parts", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Like the other Load operations, the reply's second element overwrites the caller's
            ' sBox.
            Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Load_PartsOperationCompleted = AddressOf Me.Onlsd__Load_PartsOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_PartsOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_PartsCompleted(Me, New lsd__Load_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pserv/lsd__Save_Parts", RequestNamespace:="http://ws.vendor.example/pserv/", ResponseNamespace:="http://ws.vendor.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The returned string is the only feedback. Whatever the service uses to report
            ' success or failure in it is left to the caller to interpret.
            Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
            End If
            ' The argument array is built the same way as in the blocking lsd__Save_Parts, so both
            ' forms send identical requests for identical values.
            Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the outstanding call started with this same userState. Calls started
        ''' through the overloads without a state object cannot be picked out here.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This Shadows the base method. A base-typed reference calls the base version
            ' directly, and this one only forwards to it, so both reach the same cancellation.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before any Uri is built, so an unset address never counts as
            ' local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning early also avoids building a Uri from Nothing, which the Uri
                ' constructor would reject with ArgumentNullException.
                Return false
            End If
            ' A relative or malformed address throws UriFormatException here. That exception
            ' passes out through the Url setter and the constructor uncaught.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The 1024 threshold excludes the well-known ports, so only a development server on a
            ' high port is treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' The host comparison ignores case, so LOCALHOST or LocalHost also qualify. An
                ' https address with no port gets 443 and fails the port test.
                Return true
            End If
            ' Any other host ends here, including this computer's own name or IP address. The
            ' constructor and the Url setter treat those addresses as remote.
            Return false
        End Function
    End Class
    
End Namespace
