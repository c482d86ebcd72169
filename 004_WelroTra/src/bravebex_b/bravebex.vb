' Wraps one SOAP endpoint as a typed client. Each public operation packs its arguments into an
' object array and passes it, with the operation name, to the inherited Invoke or InvokeAsync,
' then unpacks the returned array by position. Blocking calls return results(0) cast to the
' declared type and copy any ByRef value back from results(1). Asynchronous calls hand InvokeAsync
' a cached callback for their operation, and that callback turns the base InvokeCompletedEventArgs
' into an args object for the operation and raises the matching Completed event. The constructor
' and the shadowed Url and UseDefaultCredentials properties share one private flag, which decides
' whether default credentials are switched off when the URL moves from localhost on port 1024 or
' higher to anywhere else.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace bravebex_b
    
    ''' <summary>
    ''' Client for the bravebexSoap binding. Every operation has a blocking function plus two
    ''' asynchronous overloads, and each asynchronous call reports back only through its own
    ''' Completed event. DebuggerStepThrough makes the debugger step over these members.
    ''' DesignerCategory "code" stops the designer from opening the file as a component surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bravebexSoap", [Namespace]:="http://ws.service.example/pulsar/actions/")>  _
    Public Class bravebex
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' These 22 callback fields each stay Nothing until the first call to their operation's
        ''' userState overload. That call fills the field with a delegate to the matching private
        ''' On...OperationCompleted method, and later asynchronous calls on the same client reuse
        ''' that delegate instead of building a new one.
        ''' </summary>
        Private BRAVEBEX__Check_AccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Update_EventsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Update_RatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Change__ScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Change__StatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Close_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_CallListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_Calls_SearchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__SendEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Add_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Update_CallbOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_ListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_ProvidersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_ProviderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Report__BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Report__Billing_BilledOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Report__Billing_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Account_Pricing_LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False means UseDefaultCredentials still holds the value the constructor picked for a
        ''' local URL, so the Url setter may reset it. True means a caller assigned it through the
        ''' shadowed property, or the constructor started from a non-local URL, and the Url setter
        ''' then leaves it alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Me.Url goes through the shadowed setter below, not straight to the base property.
            ' The local-to-remote credential check therefore already runs here, while the flag
            ' still has its default of False.
            Me.Url = My.MySettings.Default.TPop_bravebex_b_bravebex
            ' Only a URL whose host is localhost and whose port is 1024 or higher takes this
            ' branch, for example port 8080. Localhost on the default port 80 does not, and
            ' neither does a numeric loopback address, because the test looks only at the host
            ' text and the port.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Writing through the shadowed property also sets the flag to True as a side
                ' effect. That is why the next line must come after this one: with the two
                ' swapped, the flag would stay True and the Url setter could never clear these
                ' credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With a non-local starting URL the flag is pinned to True. After that, no later
                ' Url assignment changes UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than Overrides, so this logic runs only when the object is used through
        ''' this type. Code that holds it as SoapHttpClientProtocol writes the base Url directly and
        ''' skips the credential reset.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must pass: the current URL is local, credentials were never set
                ' explicitly, and the new URL is not local. Example: built with localhost:8080 and
                ' then given a remote host, UseDefaultCredentials drops from True to False; given
                ' localhost:9090 instead, it stays True. MyBase.Url is read here before it is
                ' replaced further down, so the order inside this setter matters.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the flag stays False. Going
                    ' through the shadowed setter would mark the value as chosen by a caller and
                    ' freeze it.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the comparison above. Later Invoke and
                ' InvokeAsync calls send their requests to this value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also shadowed, so that every assignment made through this type records that the caller
        ''' now owns the setting. This holds even when the assignment repeats the current value.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on, the second test in the Url setter fails. Neither True nor False
                ' set through this property is overridden by a later URL change.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each of these events is raised only by the private On...OperationCompleted method for
        ''' the same operation, and only when at least one handler is attached. The blocking
        ''' functions never raise them.
        ''' </summary>
        Public Event BRAVEBEX__Check_AccountCompleted As BRAVEBEX__Check_AccountCompletedEventHandler
        
        Public Event BRAVEBEX__Update_EventsCompleted As BRAVEBEX__Update_EventsCompletedEventHandler
        
        Public Event BRAVEBEX__Update_RatesCompleted As BRAVEBEX__Update_RatesCompletedEventHandler
        
        Public Event BRAVEBEX__Change__ScheduleCompleted As BRAVEBEX__Change__ScheduleCompletedEventHandler
        
        Public Event BRAVEBEX__Change__StatusCompleted As BRAVEBEX__Change__StatusCompletedEventHandler
        
        Public Event BRAVEBEX__Close_CallCompleted As BRAVEBEX__Close_CallCompletedEventHandler
        
        Public Event BRAVEBEX__UpdateCompleted As BRAVEBEX__UpdateCompletedEventHandler
        
        Public Event BRAVEBEX__DeleteCompleted As BRAVEBEX__DeleteCompletedEventHandler
        
        Public Event BRAVEBEX__Get_CallListCompleted As BRAVEBEX__Get_CallListCompletedEventHandler
        
        Public Event BRAVEBEX__Get_CallsCompleted As BRAVEBEX__Get_CallsCompletedEventHandler
        
        Public Event BRAVEBEX__Get_Calls_SearchCompleted As BRAVEBEX__Get_Calls_SearchCompletedEventHandler
        
        Public Event BRAVEBEX__SendEmailCompleted As BRAVEBEX__SendEmailCompletedEventHandler
        
        Public Event BRAVEBEX__Add_CallCompleted As BRAVEBEX__Add_CallCompletedEventHandler
        
        Public Event BRAVEBEX__Update_CallbCompleted As BRAVEBEX__Update_CallbCompletedEventHandler
        
        Public Event BRAVEBEX__InsertCompleted As BRAVEBEX__InsertCompletedEventHandler
        
        Public Event BRAVEBEX__Get_ListCompleted As BRAVEBEX__Get_ListCompletedEventHandler
        
        Public Event BRAVEBEX__Get_ProvidersCompleted As BRAVEBEX__Get_ProvidersCompletedEventHandler
        
        Public Event BRAVEBEX__Get_ProviderCompleted As BRAVEBEX__Get_ProviderCompletedEventHandler
        
        Public Event BRAVEBEX__Report__BillingCompleted As BRAVEBEX__Report__BillingCompletedEventHandler
        
        Public Event BRAVEBEX__Report__Billing_BilledCompleted As BRAVEBEX__Report__Billing_BilledCompletedEventHandler
        
        Public Event BRAVEBEX__Report__Billing_UpdateCompleted As BRAVEBEX__Report__Billing_UpdateCompletedEventHandler
        
        Public Event BRAVEBEX__Account_Pricing_LoadCompleted As BRAVEBEX__Account_Pricing_LoadCompletedEventHandler
        
        ''' <summary>
        ''' The server matches on the SOAP action and the request and response namespaces given
        ''' here. With Literal use and Wrapped style, the arguments travel as child elements of one
        ''' wrapper element named after the operation, each element named after its parameter.
        ''' Renaming sCode or sAccount therefore changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Check_Account", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Check_Account(ByVal sCode As String, ByVal sAccount As String) As Integer
            ' Invoke finds this function by the name passed as its first argument, so that string
            ' must stay equal to the function's name. The array must list the arguments in
            ' parameter order, because they are serialized by position. A SOAP fault surfaces here
            ' as an exception, and no value is returned.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Check_Account", New Object() {sCode, sAccount})
            ' results(0) holds the deserialized return value, unboxed to Integer. If it were
            ' Nothing, the VB cast would yield 0 rather than throw.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. A call started this way can only be singled
        ''' out for cancellation by passing Nothing to CancelAsync.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Check_AccountAsync(ByVal sCode As String, ByVal sAccount As String)
            Me.BRAVEBEX__Check_AccountAsync(sCode, sAccount, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Check_AccountAsync(ByVal sCode As String, ByVal sAccount As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous BRAVEBEX__Check_Account call on
            ' this client instance and reused for every later one.
            If (Me.BRAVEBEX__Check_AccountOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Check_AccountOperationCompleted = AddressOf Me.OnBRAVEBEX__Check_AccountOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. The callback is
            ' posted back through the synchronization context that was current when this line ran,
            ' so on a UI thread the Completed event is raised on that thread. userState travels
            ' unchanged into the event args and is the key that CancelAsync matches on.
            Me.InvokeAsync("BRAVEBEX__Check_Account", New Object() {sCode, sAccount}, Me.BRAVEBEX__Check_AccountOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Check_AccountOperationCompleted(ByVal arg As Object)
            ' BRAVEBEX__Check_AccountCompletedEvent is the hidden delegate field Visual Basic creates
            ' for the event declared above. With no handler attached, the result and any exception
            ' are dropped without notice.
            If (Not (Me.BRAVEBEX__Check_AccountCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs the base class built for this call; the cast
                ' only recovers its real type from the Object parameter.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation's args object receives, in this order, the raw Results array, the
                ' exception, the cancel flag and the caller's userState. When Error is set or
                ' Cancelled is True, the call produced no usable results.
                RaiseEvent BRAVEBEX__Check_AccountCompleted(Me, New BRAVEBEX__Check_AccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Update_Events", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Events(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long) As String
            ' Five arguments, with the Long lID last, in the order of the parameter list. The
            ' String in results(0) is returned without any parsing on this side.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Events", New Object() {sCode, sNote, sWho, sData, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Update_EventsAsync(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long)
            ' This forwards all five values and adds Nothing as userState.
            Me.BRAVEBEX__Update_EventsAsync(sCode, sNote, sWho, sData, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Update_EventsAsync(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_EventsOperationCompleted Is Nothing) Then
                ' The callback is filled on the first asynchronous BRAVEBEX__Update_Events call
                ' and shared by later ones.
                Me.BRAVEBEX__Update_EventsOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_EventsOperationCompleted
            End If
            ' This uses the same five-element array as the blocking call above. A change to one
            ' array has to be mirrored in the other, or the two paths send different messages.
            Me.InvokeAsync("BRAVEBEX__Update_Events", New Object() {sCode, sNote, sWho, sData, lID}, Me.BRAVEBEX__Update_EventsOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Update_EventsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the finished call is dropped here, including any error it
            ' carried.
            If (Not (Me.BRAVEBEX__Update_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised once per completed call, with this client as the sender.
                RaiseEvent BRAVEBEX__Update_EventsCompleted(Me, New BRAVEBEX__Update_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Update_Rates", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Rates(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long) As String
            ' The four Double values are written in XML's culture-invariant number form. The
            ' caller's regional decimal separator therefore has no effect on the message, and lID
            ' still goes last.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Rates", New Object() {sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Update_RatesAsync(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long)
            ' This forwards the six values unchanged and adds Nothing as userState.
            Me.BRAVEBEX__Update_RatesAsync(sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Update_RatesAsync(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_RatesOperationCompleted Is Nothing) Then
                ' The cached callback for BRAVEBEX__Update_Rates is created once per client
                ' instance.
                Me.BRAVEBEX__Update_RatesOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_RatesOperationCompleted
            End If
            ' The four adjacent Double arguments share one type, so if their order here drifted
            ' from the parameter list, values would be sent under the wrong element names without
            ' any compile error.
            Me.InvokeAsync("BRAVEBEX__Update_Rates", New Object() {sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID}, Me.BRAVEBEX__Update_RatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Update_RatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Update_RatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array passed on holds the String reply at index 0 when the call
                ' succeeded.
                RaiseEvent BRAVEBEX__Update_RatesCompleted(Me, New BRAVEBEX__Update_RatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Change__Schedule", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Change__Schedule(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date) As String
            ' dSchedule is serialized as an XML dateTime. Its Kind decides whether an offset, a Z
            ' suffix or no zone is written, so Date values with the same clock reading but
            ' different Kind can reach the server as different instants.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Change__Schedule", New Object() {sCode, lID, dSchedule})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Change__ScheduleAsync(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date)
            ' This forwards sCode, lID and dSchedule and adds Nothing as userState.
            Me.BRAVEBEX__Change__ScheduleAsync(sCode, lID, dSchedule, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Change__ScheduleAsync(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date, ByVal userState As Object)
            If (Me.BRAVEBEX__Change__ScheduleOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Change__ScheduleOperationCompleted = AddressOf Me.OnBRAVEBEX__Change__ScheduleOperationCompleted
            End If
            ' The argument order here is sCode, lID, dSchedule. It must keep matching the
            ' function's parameter list.
            Me.InvokeAsync("BRAVEBEX__Change__Schedule", New Object() {sCode, lID, dSchedule}, Me.BRAVEBEX__Change__ScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Change__ScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Change__ScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the raw Results array; the String reply sits at index 0.
                RaiseEvent BRAVEBEX__Change__ScheduleCompleted(Me, New BRAVEBEX__Change__ScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Change__Status", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Change__Status(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer) As String
            ' iStatus is sent as a plain integer. No range check happens on this side, so any
            ' value reaches the server.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Change__Status", New Object() {sCode, lID, iStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Change__StatusAsync(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer)
            ' This forwards the three values and adds Nothing as userState.
            Me.BRAVEBEX__Change__StatusAsync(sCode, lID, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Change__StatusAsync(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Change__StatusOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Change__StatusOperationCompleted = AddressOf Me.OnBRAVEBEX__Change__StatusOperationCompleted
            End If
            ' The first asynchronous BRAVEBEX__Change__Status call creates the callback above;
            ' after that, only this InvokeAsync call runs.
            Me.InvokeAsync("BRAVEBEX__Change__Status", New Object() {sCode, lID, iStatus}, Me.BRAVEBEX__Change__StatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Change__StatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Change__StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is raised on the synchronization context captured when the asynchronous
                ' call started.
                RaiseEvent BRAVEBEX__Change__StatusCompleted(Me, New BRAVEBEX__Change__StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Close_Call", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Close_Call(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer) As String
            ' Seventeen arguments in a fixed order: sCode, the five Q_ doubles, the three LS_
            ' doubles, the four Fee_ doubles, CC_Digits, CC_Approval, lID and iKeyHoles. Many
            ' neighbours share the Double type, so if this array drifted from the parameter list,
            ' values would be sent under the wrong element names without any compile error.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Close_Call", New Object() {sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Close_CallAsync(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer)
            ' This forwards all seventeen values and adds Nothing as userState as an eighteenth
            ' argument.
            Me.BRAVEBEX__Close_CallAsync(sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Close_CallAsync(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Close_CallOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Close_CallOperationCompleted = AddressOf Me.OnBRAVEBEX__Close_CallOperationCompleted
            End If
            ' This uses the same seventeen-element array as the blocking call. Any change to one
            ' array has to be made in the other as well.
            Me.InvokeAsync("BRAVEBEX__Close_Call", New Object() {sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles}, Me.BRAVEBEX__Close_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Close_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Close_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only index 0 of Results holds a reply value for this operation, since none of
                ' its parameters is ByRef.
                RaiseEvent BRAVEBEX__Close_CallCompleted(Me, New BRAVEBEX__Close_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Update", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As String
            ' Three arguments: sCode, the String sData and lID. The reply String in results(0) is
            ' returned as the server sent it.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update", New Object() {sCode, sData, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' This forwards the three values and adds Nothing as userState.
            Me.BRAVEBEX__UpdateAsync(sCode, sData, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__UpdateOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__UpdateOperationCompleted = AddressOf Me.OnBRAVEBEX__UpdateOperationCompleted
            End If
            ' The array order matches the blocking call above; both paths send the same message
            ' shape.
            Me.InvokeAsync("BRAVEBEX__Update", New Object() {sCode, sData, lID}, Me.BRAVEBEX__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires only if a handler was attached before the call completed.
                RaiseEvent BRAVEBEX__UpdateCompleted(Me, New BRAVEBEX__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Delete", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' This returns the server's Boolean from results(0). A fault raises an exception here
            ' instead of returning False, so False always comes from the reply itself.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Delete", New Object() {sCode, lID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BRAVEBEX__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' This forwards sCode and lID and adds Nothing as userState.
            Me.BRAVEBEX__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__DeleteOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__DeleteOperationCompleted = AddressOf Me.OnBRAVEBEX__DeleteOperationCompleted
            End If
            ' The Boolean outcome reaches the caller only through the Results array handed to
            ' BRAVEBEX__DeleteCompleted.
            Me.InvokeAsync("BRAVEBEX__Delete", New Object() {sCode, lID}, Me.BRAVEBEX__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When Error is set, handlers should not read a Boolean from Results.
                RaiseEvent BRAVEBEX__DeleteCompleted(Me, New BRAVEBEX__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Get_CallList", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_CallList(ByVal sCode As String) As String
            ' This operation sends sCode alone and returns the reply String unchanged.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_CallList", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_CallListAsync(ByVal sCode As String)
            ' This forwards sCode and adds Nothing as userState.
            Me.BRAVEBEX__Get_CallListAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_CallListAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_CallListOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_CallListOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_CallListOperationCompleted
            End If
            ' This is a one-element array, in the same shape as the blocking call.
            Me.InvokeAsync("BRAVEBEX__Get_CallList", New Object() {sCode}, Me.BRAVEBEX__Get_CallListOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_CallListOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_CallListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply sits at index 0 of the Results array passed on.
                RaiseEvent BRAVEBEX__Get_CallListCompleted(Me, New BRAVEBEX__Get_CallListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Get_Calls", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Calls(ByVal sCode As String, ByVal iStatus As Integer) As String
            ' Two arguments: sCode and the Integer iStatus. No value of iStatus is filtered on
            ' this side.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Calls", New Object() {sCode, iStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_CallsAsync(ByVal sCode As String, ByVal iStatus As Integer)
            ' This forwards both values and adds Nothing as userState.
            Me.BRAVEBEX__Get_CallsAsync(sCode, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_CallsAsync(ByVal sCode As String, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_CallsOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_CallsOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_CallsOperationCompleted
            End If
            ' The callback for BRAVEBEX__Get_Calls is created once and reused for every later
            ' asynchronous call on this client.
            Me.InvokeAsync("BRAVEBEX__Get_Calls", New Object() {sCode, iStatus}, Me.BRAVEBEX__Get_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once per completed BRAVEBEX__Get_Calls call.
                RaiseEvent BRAVEBEX__Get_CallsCompleted(Me, New BRAVEBEX__Get_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Get_Calls_Search", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Calls_Search(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long) As String
            ' Eight arguments in parameter order. dStart and dEnd are adjacent Date values, so
            ' their order in this array is the only thing that keeps them apart. No check that
            ' dStart precedes dEnd happens on this side.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Calls_Search", New Object() {sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_Calls_SearchAsync(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long)
            ' This forwards all eight values and adds Nothing as userState.
            Me.BRAVEBEX__Get_Calls_SearchAsync(sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_Calls_SearchAsync(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_Calls_SearchOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_Calls_SearchOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_Calls_SearchOperationCompleted
            End If
            ' This uses the same eight-element array as the blocking call. The Date arguments
            ' follow the same Kind rule as dSchedule above.
            Me.InvokeAsync("BRAVEBEX__Get_Calls_Search", New Object() {sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO}, Me.BRAVEBEX__Get_Calls_SearchOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_Calls_SearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_Calls_SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the String reply at Results index 0 when the call succeeded.
                RaiseEvent BRAVEBEX__Get_Calls_SearchCompleted(Me, New BRAVEBEX__Get_Calls_SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__SendEmail", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__SendEmail(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String) As Boolean
            ' sTarget, sSubject and sBody are passed through untouched. The Boolean comes only
            ' from the server's reply, and a fault throws instead.
            Dim results() As Object = Me.Invoke("BRAVEBEX__SendEmail", New Object() {sCode, sTarget, sSubject, sBody})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BRAVEBEX__SendEmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String)
            ' This forwards the four values and adds Nothing as userState.
            Me.BRAVEBEX__SendEmailAsync(sCode, sTarget, sSubject, sBody, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__SendEmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal userState As Object)
            If (Me.BRAVEBEX__SendEmailOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__SendEmailOperationCompleted = AddressOf Me.OnBRAVEBEX__SendEmailOperationCompleted
            End If
            ' The order sCode, sTarget, sSubject, sBody must keep matching the parameter list. All
            ' four are Strings, so a swap would still compile.
            Me.InvokeAsync("BRAVEBEX__SendEmail", New Object() {sCode, sTarget, sSubject, sBody}, Me.BRAVEBEX__SendEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__SendEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__SendEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome is at Results index 0 unless Error or Cancelled is set.
                RaiseEvent BRAVEBEX__SendEmailCompleted(Me, New BRAVEBEX__SendEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Add_Call", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Add_Call(ByVal sCode As String, ByVal sData As String, ByRef lID As Long, ByVal iStatus As Integer) As String
            ' lID is ByRef. Its current value goes out in the request, and the reply carries it
            ' back. With Wrapped style, that returned value fills a second slot in the results
            ' array.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Add_Call", New Object() {sCode, sData, lID, iStatus})
            ' This copies results(1) into the caller's variable before returning results(0). The
            ' caller sees the new lID even though the return value is read afterwards.
            lID = CType(results(1),Long)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Unlike the blocking function, this overload takes lID ByVal, so the caller's variable is
        ''' never updated. The new value exists only inside the Results array handed to the
        ''' Completed event, at index 1.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Add_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal iStatus As Integer)
            Me.BRAVEBEX__Add_CallAsync(sCode, sData, lID, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Add_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Add_CallOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Add_CallOperationCompleted = AddressOf Me.OnBRAVEBEX__Add_CallOperationCompleted
            End If
            ' The four-element request array has the same shape as the blocking call. The starting
            ' lID is sent the same way.
            Me.InvokeAsync("BRAVEBEX__Add_Call", New Object() {sCode, sData, lID, iStatus}, Me.BRAVEBEX__Add_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Add_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Add_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results has two entries for this operation: the reply String at index 0 and the
                ' returned lID at index 1.
                RaiseEvent BRAVEBEX__Add_CallCompleted(Me, New BRAVEBEX__Add_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Update_Callb", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Callb(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer) As String
            ' Five arguments: sCode, sData, lID, lPID and iStatus. lID and lPID are both Long and
            ' adjacent, so their order in the array must stay exact.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Callb", New Object() {sCode, sData, lID, lPID, iStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Update_CallbAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer)
            ' This forwards all five values and adds Nothing as userState.
            Me.BRAVEBEX__Update_CallbAsync(sCode, sData, lID, lPID, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Update_CallbAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_CallbOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Update_CallbOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_CallbOperationCompleted
            End If
            ' This is the same array as the blocking call. Only the String reply comes back, at
            ' Results index 0.
            Me.InvokeAsync("BRAVEBEX__Update_Callb", New Object() {sCode, sData, lID, lPID, iStatus}, Me.BRAVEBEX__Update_CallbOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Update_CallbOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Update_CallbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once per completed BRAVEBEX__Update_Callb call.
                RaiseEvent BRAVEBEX__Update_CallbCompleted(Me, New BRAVEBEX__Update_CallbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Insert", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Insert(ByVal sCode As String, ByVal sData As String, ByRef lID As Long) As String
            ' Like BRAVEBEX__Add_Call, lID is ByRef, so the request carries its current value and
            ' the reply returns it in results(1).
            Dim results() As Object = Me.Invoke("BRAVEBEX__Insert", New Object() {sCode, sData, lID})
            ' The caller's lID is overwritten before the function returns the reply String.
            lID = CType(results(1),Long)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This asynchronous overload takes lID ByVal. The returned lID is only available from
        ''' index 1 of the Results array in the event args.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            Me.BRAVEBEX__InsertAsync(sCode, sData, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__InsertOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__InsertOperationCompleted = AddressOf Me.OnBRAVEBEX__InsertOperationCompleted
            End If
            ' The three-element request array mirrors the blocking call.
            Me.InvokeAsync("BRAVEBEX__Insert", New Object() {sCode, sData, lID}, Me.BRAVEBEX__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find the reply String at index 0 and the returned lID at index 1.
                RaiseEvent BRAVEBEX__InsertCompleted(Me, New BRAVEBEX__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Get_List", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_List(ByVal sCode As String) As String
            ' This sends sCode alone and returns the server's String unchanged.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_List", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_ListAsync(ByVal sCode As String)
            ' This forwards sCode and adds Nothing as userState.
            Me.BRAVEBEX__Get_ListAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_ListAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ListOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ListOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ListOperationCompleted
            End If
            ' This is a one-element array, in the same shape as the blocking call.
            Me.InvokeAsync("BRAVEBEX__Get_List", New Object() {sCode}, Me.BRAVEBEX__Get_ListOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_ListOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply sits at Results index 0.
                RaiseEvent BRAVEBEX__Get_ListCompleted(Me, New BRAVEBEX__Get_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Get_Providers", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Providers(ByVal sCode As String) As String
            ' This sends sCode alone and returns the server's String unchanged.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Providers", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_ProvidersAsync(ByVal sCode As String)
            ' This forwards sCode and adds Nothing as userState.
            Me.BRAVEBEX__Get_ProvidersAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_ProvidersAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ProvidersOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ProvidersOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ProvidersOperationCompleted
            End If
            ' The callback for BRAVEBEX__Get_Providers is created once per client and reused.
            Me.InvokeAsync("BRAVEBEX__Get_Providers", New Object() {sCode}, Me.BRAVEBEX__Get_ProvidersOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_ProvidersOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_ProvidersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once per completed BRAVEBEX__Get_Providers call.
                RaiseEvent BRAVEBEX__Get_ProvidersCompleted(Me, New BRAVEBEX__Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Get_Provider", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Provider(ByVal sCode As String, ByVal lProvider As Long) As String
            ' Two arguments: sCode and the Long lProvider. The reply String is returned without
            ' parsing.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Provider", New Object() {sCode, lProvider})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_ProviderAsync(ByVal sCode As String, ByVal lProvider As Long)
            ' This forwards both values and adds Nothing as userState.
            Me.BRAVEBEX__Get_ProviderAsync(sCode, lProvider, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_ProviderAsync(ByVal sCode As String, ByVal lProvider As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ProviderOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ProviderOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ProviderOperationCompleted
            End If
            ' This is the same two-element array as the blocking call.
            Me.InvokeAsync("BRAVEBEX__Get_Provider", New Object() {sCode, lProvider}, Me.BRAVEBEX__Get_ProviderOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_ProviderOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_ProviderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply sits at Results index 0.
                RaiseEvent BRAVEBEX__Get_ProviderCompleted(Me, New BRAVEBEX__Get_ProviderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Report__Billing", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing(ByVal sCode As String, ByRef sPIDs As String) As String
            ' sPIDs is ByRef. Its current text is sent, and the server's version comes back in
            ' results(1).
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing", New Object() {sCode, sPIDs})
            ' This replaces the caller's sPIDs before the reply String is returned. If the reply
            ' carried no value, the caller's variable becomes Nothing.
            sPIDs = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This asynchronous overload takes sPIDs ByVal, so the caller's String is not replaced.
        ''' The returned text is only at index 1 of the Results array in the event args.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Report__BillingAsync(ByVal sCode As String, ByVal sPIDs As String)
            Me.BRAVEBEX__Report__BillingAsync(sCode, sPIDs, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Report__BillingAsync(ByVal sCode As String, ByVal sPIDs As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__BillingOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__BillingOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__BillingOperationCompleted
            End If
            ' This two-element request array mirrors the blocking call.
            Me.InvokeAsync("BRAVEBEX__Report__Billing", New Object() {sCode, sPIDs}, Me.BRAVEBEX__Report__BillingOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Report__BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Report__BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the reply String at index 0 and the returned sPIDs at index 1.
                RaiseEvent BRAVEBEX__Report__BillingCompleted(Me, New BRAVEBEX__Report__BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Report__Billing_Billed", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing_Billed(ByVal sCode As String, ByRef sPIDs As String) As String
            ' This follows the same ByRef pattern as BRAVEBEX__Report__Billing: sPIDs goes out and
            ' is replaced from results(1) on the next line.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing_Billed", New Object() {sCode, sPIDs})
            ' This replaces the caller's sPIDs before the reply String is returned.
            sPIDs = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' sPIDs is ByVal here, so the returned value reaches the caller only through the event
        ''' args.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Report__Billing_BilledAsync(ByVal sCode As String, ByVal sPIDs As String)
            Me.BRAVEBEX__Report__Billing_BilledAsync(sCode, sPIDs, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Report__Billing_BilledAsync(ByVal sCode As String, ByVal sPIDs As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__Billing_BilledOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__Billing_BilledOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__Billing_BilledOperationCompleted
            End If
            ' This is the same two-element array as the blocking call.
            Me.InvokeAsync("BRAVEBEX__Report__Billing_Billed", New Object() {sCode, sPIDs}, Me.BRAVEBEX__Report__Billing_BilledOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Report__Billing_BilledOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Report__Billing_BilledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find the reply String at index 0 and the returned sPIDs at index 1.
                RaiseEvent BRAVEBEX__Report__Billing_BilledCompleted(Me, New BRAVEBEX__Report__Billing_BilledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Report__Billing_Update", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing_Update(ByVal sCode As String, ByVal lIDs() As Long) As String
            ' lIDs is sent as an array of Long, one child element per item, in array order. The
            ' array goes into the object array as a single entry, so it still counts as one
            ' argument position.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing_Update", New Object() {sCode, lIDs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Report__Billing_UpdateAsync(ByVal sCode As String, ByVal lIDs() As Long)
            ' This forwards sCode and the lIDs array and adds Nothing as userState.
            Me.BRAVEBEX__Report__Billing_UpdateAsync(sCode, lIDs, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Report__Billing_UpdateAsync(ByVal sCode As String, ByVal lIDs() As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__Billing_UpdateOperationCompleted
            End If
            ' The array is passed as one entry of a two-element array, just as in the blocking
            ' call.
            Me.InvokeAsync("BRAVEBEX__Report__Billing_Update", New Object() {sCode, lIDs}, Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Report__Billing_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Report__Billing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the reply String comes back, at Results index 0.
                RaiseEvent BRAVEBEX__Report__Billing_UpdateCompleted(Me, New BRAVEBEX__Report__Billing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.service.example/pulsar/actions/BRAVEBEX__Account_Pricing_Load", RequestNamespace:="http://ws.service.example/pulsar/actions/", ResponseNamespace:="http://ws.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Account_Pricing_Load(ByVal sCode As String) As String
            ' This sends sCode alone and returns the server's String unchanged.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Account_Pricing_Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Account_Pricing_LoadAsync(ByVal sCode As String)
            ' This forwards sCode and adds Nothing as userState.
            Me.BRAVEBEX__Account_Pricing_LoadAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Account_Pricing_LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Account_Pricing_LoadOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Account_Pricing_LoadOperationCompleted = AddressOf Me.OnBRAVEBEX__Account_Pricing_LoadOperationCompleted
            End If
            ' The callback for BRAVEBEX__Account_Pricing_Load is created on first use and reused
            ' afterwards.
            Me.InvokeAsync("BRAVEBEX__Account_Pricing_Load", New Object() {sCode}, Me.BRAVEBEX__Account_Pricing_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Account_Pricing_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Account_Pricing_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once per completed BRAVEBEX__Account_Pricing_Load call.
                RaiseEvent BRAVEBEX__Account_Pricing_LoadCompleted(Me, New BRAVEBEX__Account_Pricing_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base CancelAsync is protected; this public Shadows version exposes it and passes
        ''' userState through unchanged. A cancelled call still finishes through its
        ''' On...OperationCompleted method, with Cancelled set in the args.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is localhost in any letter case and
        ''' whose port is 1024 or higher. The constructor and the Url setter use the answer to
        ''' decide how default credentials are handled.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before any Uri is built, so a cleared URL never counts as
            ' local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string.
            ' That exception propagates out of the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
