' Wraps a remote SOAP service so each of its operations can be called either as a blocking call or
' as a background call that reports back through an event. A blocking function packs its arguments
' into an object array in declared order and passes it to the base Invoke. It then reads element 0
' of the returned array as the result and any later elements into its ByRef parameters. An Async
' overload sends the same array through InvokeAsync, creating that operation's completion delegate
' once and caching it, and the matching private handler turns the base completion data into that
' operation's event. One Boolean field decides whether changing the endpoint also switches off the
' process's default credentials.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace bravebex_t

    ''' <summary>
    ''' SOAP client for the bravebexSoap binding. Each service operation has three members: a blocking
    ''' function, a pair of Async overloads, and a Completed event raised when the background call
    ''' ends. The endpoint comes from application settings and can be changed through Url at run
    ''' time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bravebexSoap", [Namespace]:="http://wser.vendor.example/pulsar/actions/")>  _
    Public Class bravebex
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each operation has one of these cached completion delegates, pointing at this instance's
        ''' matching On...OperationCompleted handler. Each stays Nothing until the first Async call
        ''' of its operation creates it, and is then reused for every later background call of that
        ''' operation on this instance.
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
        ''' Records whether UseDefaultCredentials was chosen by something other than the
        ''' local-endpoint rule. The constructor leaves it False only when the configured endpoint
        ''' is local. Any later assignment to UseDefaultCredentials through this class makes it
        ''' True, and once it is True the Url setter no longer touches credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint from application settings and then chooses credentials by whether
        ''' that endpoint is local. A settings value that System.Uri cannot parse as an absolute URI
        ''' makes construction throw from IsLocalFileSystemWebService.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter. The credential decision below
            ' therefore runs only after the endpoint is stored.
            Me.Url = My.MySettings.Default.TPop_bravebex_t_bravebex
            ' Example: a localhost endpoint on port 8080 counts as local, so default credentials
            ' are switched on. A localhost endpoint with no port written (port 80 for http), or
            ' any other host, takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which also sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect.
                Me.UseDefaultCredentials = true
                ' This must stay after the assignment above, because that setter has just flipped
                ' the flag to True. Resetting it to False marks the credentials as chosen by the
                ' local-endpoint rule, so a later move to a remote Url can turn them off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the base credential setting is left as it is, and the
                ' flag becomes True. From then on, Url changes alone never alter
                ' UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows hides rather than overrides. Only code holding a bravebex-typed reference runs this
        ''' credential logic. A reference typed as SoapHttpClientProtocol reaches the base Url
        ''' directly and skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' endpoint is local, the flag still says the constructor chose them, and the new
                ' value is not local. Example: moving from localhost on port 8080 to a remote host
                ' turns them off. Moving from localhost 8080 to localhost 9090 keeps them. After
                ' any explicit UseDefaultCredentials assignment, nothing here changes them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly rather than the shadowed one, so the
                    ' flag stays False. Nothing in this class switches credentials back on when
                    ' the Url later returns to a local endpoint.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads MyBase.Url before this line, so it compares the old
                ' endpoint with the new value. Moving the assignment first would compare the new
                ' value with itself. AndAlso short-circuits, so the new value is parsed only when
                ' the first two conditions hold. If that parse throws, this assignment is skipped
                ' and the old Url stays.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment counts as an explicit choice and stops the Url setter from changing
        ''' credentials later. That includes assigning False or the value already held.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Setting the flag here is what tells a caller's choice apart from the
                ' constructor's. The constructor immediately undoes it after its own assignment.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Each event below is raised only from its private On...OperationCompleted handler, when a
        ''' background call of that operation finishes. Blocking calls never raise them. A handler
        ''' attached after a call has finished receives nothing for that call.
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
        ''' The attribute supplies the SOAPAction value and the request and response element
        ''' namespaces. With Literal use and Wrapped style, the arguments are written as child
        ''' elements of one element named after the operation, in parameter order. The name passed
        ''' to Invoke must match this function's own name, because the base class looks these
        ''' attributes up by that name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Check_Account", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Check_Account(ByVal sCode As String, ByVal sAccount As String) As Integer
            ' Invoke sends the request and blocks until the reply arrives. A SOAP fault is thrown
            ' to the caller as a SoapException and a transport failure as a WebException. The
            ' returned array holds the return value first, followed by any ByRef values.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Check_Account", New Object() {sCode, sAccount})
            ' Only element 0 is read, because this operation has no ByRef parameters. It is
            ' converted to Integer here, unlike most operations in this class, which return
            ' String.
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState, so handlers receive no state object and cannot use it to
        ''' tell overlapping Check_Account calls apart.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Check_AccountAsync(ByVal sCode As String, ByVal sAccount As String)
            Me.BRAVEBEX__Check_AccountAsync(sCode, sAccount, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Check_AccountAsync(ByVal sCode As String, ByVal sAccount As String, ByVal userState As Object)
            ' The delegate is built once and kept in its field, so repeated background calls reuse
            ' it instead of creating a new one each time.
            If (Me.BRAVEBEX__Check_AccountOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Check_AccountOperationCompleted = AddressOf Me.OnBRAVEBEX__Check_AccountOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background. When the
            ' request ends, the base posts the cached delegate to the synchronization context that
            ' was current at this call, so a caller on a UI thread gets the event on that thread.
            ' userState travels unchanged to the event and is also what CancelAsync matches on.
            Me.InvokeAsync("BRAVEBEX__Check_Account", New Object() {sCode, sAccount}, Me.BRAVEBEX__Check_AccountOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Check_AccountOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached. In that case no
            ' event args are built, and the result or error of that background call is dropped
            ' without any trace.
            If (Not (Me.BRAVEBEX__Check_AccountCompletedEvent) Is Nothing) Then
                ' The base hands this callback an InvokeCompletedEventArgs. It carries the results
                ' array, any exception in Error, the Cancelled flag and the original userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed call is not thrown here. Its exception reaches handlers through the
                ' Error value passed into the event args.
                RaiseEvent BRAVEBEX__Check_AccountCompleted(Me, New BRAVEBEX__Check_AccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Update_Events", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Events(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long) As String
            ' Five arguments go out in the order sCode, sNote, sWho, sData, lID. The first four
            ' are all Strings, so swapping any two of them still compiles and only changes what
            ' the service receives.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Events", New Object() {sCode, sNote, sWho, sData, lID})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Update_EventsAsync(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long)
            Me.BRAVEBEX__Update_EventsAsync(sCode, sNote, sWho, sData, lID, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Update_EventsAsync(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_EventsOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Update_EventsOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_EventsOperationCompleted
            End If
            ' The array must list the same five values in the same order as the blocking call
            ' above. Otherwise the background request differs from the blocking one.
            Me.InvokeAsync("BRAVEBEX__Update_Events", New Object() {sCode, sNote, sWho, sData, lID}, Me.BRAVEBEX__Update_EventsOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Update_EventsOperationCompleted(ByVal arg As Object)
            ' With no handler attached, a completed Update_Events call is ignored, including any
            ' error it carried.
            If (Not (Me.BRAVEBEX__Update_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed on in that order to this
                ' operation's own event args type.
                RaiseEvent BRAVEBEX__Update_EventsCompleted(Me, New BRAVEBEX__Update_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Update_Rates", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Rates(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long) As String
            ' The four Doubles after sCode share a type, so a swapped pair compiles and silently
            ' sends each value in the other's position. lID goes last.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Rates", New Object() {sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Update_RatesAsync(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long)
            Me.BRAVEBEX__Update_RatesAsync(sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID, Nothing)
        End Sub

        ''' <summary>
        ''' The argument array in the overload below must keep the parameter order of the blocking
        ''' BRAVEBEX__Update_Rates.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Update_RatesAsync(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long, ByVal userState As Object)
            ' The completion delegate is created the first time a background Update_Rates call
            ' starts.
            If (Me.BRAVEBEX__Update_RatesOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Update_RatesOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_RatesOperationCompleted
            End If
            Me.InvokeAsync("BRAVEBEX__Update_Rates", New Object() {sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID}, Me.BRAVEBEX__Update_RatesOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Update_RatesOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a handler is attached. Otherwise the outcome of the
            ' background call is lost.
            If (Not (Me.BRAVEBEX__Update_RatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Update_RatesCompleted(Me, New BRAVEBEX__Update_RatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Change__Schedule", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Change__Schedule(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date) As String
            ' dSchedule is sent as a Date between lID and nothing else. Its position in the array
            ' is the only thing that ties it to the service's parameter.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Change__Schedule", New Object() {sCode, lID, dSchedule})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Change__ScheduleAsync(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date)
            Me.BRAVEBEX__Change__ScheduleAsync(sCode, lID, dSchedule, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Change__ScheduleAsync(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date, ByVal userState As Object)
            If (Me.BRAVEBEX__Change__ScheduleOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Change__ScheduleOperationCompleted = AddressOf Me.OnBRAVEBEX__Change__ScheduleOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, lID, dSchedule.
            Me.InvokeAsync("BRAVEBEX__Change__Schedule", New Object() {sCode, lID, dSchedule}, Me.BRAVEBEX__Change__ScheduleOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Change__ScheduleOperationCompleted(ByVal arg As Object)
            ' Without an attached handler, neither the returned String nor an error from
            ' Change__Schedule reaches the caller.
            If (Not (Me.BRAVEBEX__Change__ScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Change__ScheduleCompleted(Me, New BRAVEBEX__Change__ScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Change__Status", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Change__Status(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer) As String
            ' iStatus is passed through unchecked. Any Integer goes to the service and is not
            ' limited to a range here.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Change__Status", New Object() {sCode, lID, iStatus})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Change__StatusAsync(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer)
            Me.BRAVEBEX__Change__StatusAsync(sCode, lID, iStatus, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Change__StatusAsync(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Change__StatusOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Change__StatusOperationCompleted = AddressOf Me.OnBRAVEBEX__Change__StatusOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, lID, iStatus.
            Me.InvokeAsync("BRAVEBEX__Change__Status", New Object() {sCode, lID, iStatus}, Me.BRAVEBEX__Change__StatusOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Change__StatusOperationCompleted(ByVal arg As Object)
            ' The handler skips all work when no one listens to Change__StatusCompleted.
            If (Not (Me.BRAVEBEX__Change__StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Change__StatusCompleted(Me, New BRAVEBEX__Change__StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Close_Call", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Close_Call(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer) As String
            ' Seventeen arguments go out in declared order. Twelve consecutive Doubles, from Q_Svr
            ' to Fee_Parts, share one type, so reordering any of them compiles and only shifts
            ' amounts between fields on the service side. CC_Digits and CC_Approval are two
            ' Strings that can likewise be swapped unnoticed.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Close_Call", New Object() {sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles})
            ' The reply is a single String, with no ByRef values to copy back.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards all seventeen values and Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Close_CallAsync(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer)
            Me.BRAVEBEX__Close_CallAsync(sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles, Nothing)
        End Sub

        ''' <summary>
        ''' This overload's parameter list must stay the same as the blocking Close_Call's, plus
        ''' userState at the end.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Close_CallAsync(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Close_CallOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Close_CallOperationCompleted = AddressOf Me.OnBRAVEBEX__Close_CallOperationCompleted
            End If
            ' This array must list the same seventeen values in the same order as the blocking
            ' call. A mismatch here affects only background calls.
            Me.InvokeAsync("BRAVEBEX__Close_Call", New Object() {sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles}, Me.BRAVEBEX__Close_CallOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Close_CallOperationCompleted(ByVal arg As Object)
            ' With no Close_CallCompleted handler attached, the outcome of a background Close_Call
            ' is not reported anywhere.
            If (Not (Me.BRAVEBEX__Close_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Close_CallCompleted(Me, New BRAVEBEX__Close_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Update", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As String
            ' Three arguments, sCode, sData and lID, sent in that order. The String result is
            ' returned as received.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update", New Object() {sCode, sData, lID})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            Me.BRAVEBEX__UpdateAsync(sCode, sData, lID, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__UpdateOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__UpdateOperationCompleted = AddressOf Me.OnBRAVEBEX__UpdateOperationCompleted
            End If
            ' Same argument order as the blocking BRAVEBEX__Update.
            Me.InvokeAsync("BRAVEBEX__Update", New Object() {sCode, sData, lID}, Me.BRAVEBEX__UpdateOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__UpdateOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a handler is attached.
            If (Not (Me.BRAVEBEX__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__UpdateCompleted(Me, New BRAVEBEX__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Delete", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' Returns Boolean. Element 0 of the reply is converted to Boolean, and the caller gets
            ' no separate error detail unless Invoke throws.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Delete", New Object() {sCode, lID})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            Me.BRAVEBEX__DeleteAsync(sCode, lID, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__DeleteOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__DeleteOperationCompleted = AddressOf Me.OnBRAVEBEX__DeleteOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, lID.
            Me.InvokeAsync("BRAVEBEX__Delete", New Object() {sCode, lID}, Me.BRAVEBEX__DeleteOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__DeleteOperationCompleted(ByVal arg As Object)
            ' A background Delete whose event has no handler leaves no record of success, failure
            ' or error.
            If (Not (Me.BRAVEBEX__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__DeleteCompleted(Me, New BRAVEBEX__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Get_CallList", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_CallList(ByVal sCode As String) As String
            ' Sends only sCode, and the whole result comes back as one String.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_CallList", New Object() {sCode})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Get_CallListAsync(ByVal sCode As String)
            Me.BRAVEBEX__Get_CallListAsync(sCode, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Get_CallListAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_CallListOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_CallListOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_CallListOperationCompleted
            End If
            ' The argument array has a single element, sCode.
            Me.InvokeAsync("BRAVEBEX__Get_CallList", New Object() {sCode}, Me.BRAVEBEX__Get_CallListOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Get_CallListOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a Get_CallListCompleted handler is attached.
            If (Not (Me.BRAVEBEX__Get_CallListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_CallListCompleted(Me, New BRAVEBEX__Get_CallListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Get_Calls", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Calls(ByVal sCode As String, ByVal iStatus As Integer) As String
            ' Sends sCode and iStatus in that order. iStatus is not range-checked here.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Calls", New Object() {sCode, iStatus})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Get_CallsAsync(ByVal sCode As String, ByVal iStatus As Integer)
            Me.BRAVEBEX__Get_CallsAsync(sCode, iStatus, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Get_CallsAsync(ByVal sCode As String, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_CallsOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_CallsOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_CallsOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, iStatus.
            Me.InvokeAsync("BRAVEBEX__Get_Calls", New Object() {sCode, iStatus}, Me.BRAVEBEX__Get_CallsOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Get_CallsOperationCompleted(ByVal arg As Object)
            ' Without a handler, the background Get_Calls result is discarded.
            If (Not (Me.BRAVEBEX__Get_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_CallsCompleted(Me, New BRAVEBEX__Get_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Get_Calls_Search", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Calls_Search(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long) As String
            ' Eight arguments go out in declared order. lPID and lWO are both Long, iStatus and
            ' iSearch_On are both Integer, and dStart and dEnd are both Date, so swapping either
            ' member of any pair compiles and changes the search sent. Nothing here checks that
            ' dStart precedes dEnd.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Calls_Search", New Object() {sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards all eight values and Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Get_Calls_SearchAsync(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long)
            Me.BRAVEBEX__Get_Calls_SearchAsync(sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Get_Calls_SearchAsync(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_Calls_SearchOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_Calls_SearchOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_Calls_SearchOperationCompleted
            End If
            ' This array must keep the blocking call's order: sCode, sSearch, lPID, iStatus,
            ' dStart, dEnd, iSearch_On, lWO.
            Me.InvokeAsync("BRAVEBEX__Get_Calls_Search", New Object() {sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO}, Me.BRAVEBEX__Get_Calls_SearchOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Get_Calls_SearchOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a Get_Calls_SearchCompleted handler is attached.
            If (Not (Me.BRAVEBEX__Get_Calls_SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_Calls_SearchCompleted(Me, New BRAVEBEX__Get_Calls_SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__SendEmail", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__SendEmail(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String) As Boolean
            ' sTarget, sSubject and sBody follow sCode, and all four are Strings, so their order
            ' can be swapped without a compile error. The result is converted to Boolean from
            ' element 0.
            Dim results() As Object = Me.Invoke("BRAVEBEX__SendEmail", New Object() {sCode, sTarget, sSubject, sBody})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__SendEmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String)
            Me.BRAVEBEX__SendEmailAsync(sCode, sTarget, sSubject, sBody, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__SendEmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal userState As Object)
            If (Me.BRAVEBEX__SendEmailOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__SendEmailOperationCompleted = AddressOf Me.OnBRAVEBEX__SendEmailOperationCompleted
            End If
            ' Same argument order as the blocking call.
            Me.InvokeAsync("BRAVEBEX__SendEmail", New Object() {sCode, sTarget, sSubject, sBody}, Me.BRAVEBEX__SendEmailOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__SendEmailOperationCompleted(ByVal arg As Object)
            ' With no SendEmailCompleted handler, the Boolean result and any error from a
            ' background call are dropped.
            If (Not (Me.BRAVEBEX__SendEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__SendEmailCompleted(Me, New BRAVEBEX__SendEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Add_Call", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Add_Call(ByVal sCode As String, ByVal sData As String, ByRef lID As Long, ByVal iStatus As Integer) As String
            ' lID is sent with the caller's current value, and results(1) carries the value the
            ' service returns for it.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Add_Call", New Object() {sCode, sData, lID, iStatus})
            ' This copy-back must run before the Return below, or the caller's variable would keep
            ' its old value. The ByRef lID is the second element because it is the only ByRef
            ' parameter.
            lID = CType(results(1),Long)
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Here lID is ByVal, so nothing is written back to the caller's variable. The value the
        ''' service returns for it is only in the Results array handed to the event args.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Add_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal iStatus As Integer)
            Me.BRAVEBEX__Add_CallAsync(sCode, sData, lID, iStatus, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Add_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Add_CallOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Add_CallOperationCompleted = AddressOf Me.OnBRAVEBEX__Add_CallOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, sData, lID, iStatus.
            Me.InvokeAsync("BRAVEBEX__Add_Call", New Object() {sCode, sData, lID, iStatus}, Me.BRAVEBEX__Add_CallOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Add_CallOperationCompleted(ByVal arg As Object)
            ' Without a handler attached, the returned lID from a background Add_Call is lost
            ' along with the result.
            If (Not (Me.BRAVEBEX__Add_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Add_CallCompleted(Me, New BRAVEBEX__Add_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Update_Callb", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Callb(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer) As String
            ' Five arguments go out in the order sCode, sData, lID, lPID, iStatus. lID and lPID
            ' are both Long, so swapping them compiles unnoticed.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Callb", New Object() {sCode, sData, lID, lPID, iStatus})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Update_CallbAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer)
            Me.BRAVEBEX__Update_CallbAsync(sCode, sData, lID, lPID, iStatus, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Update_CallbAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_CallbOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Update_CallbOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_CallbOperationCompleted
            End If
            ' Same argument order as the blocking BRAVEBEX__Update_Callb.
            Me.InvokeAsync("BRAVEBEX__Update_Callb", New Object() {sCode, sData, lID, lPID, iStatus}, Me.BRAVEBEX__Update_CallbOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Update_CallbOperationCompleted(ByVal arg As Object)
            ' The event is raised only if an Update_CallbCompleted handler is attached.
            If (Not (Me.BRAVEBEX__Update_CallbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Update_CallbCompleted(Me, New BRAVEBEX__Update_CallbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' lID is in-and-out, as in BRAVEBEX__Add_Call: the value the service returns overwrites the
        ''' caller's variable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Insert", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Insert(ByVal sCode As String, ByVal sData As String, ByRef lID As Long) As String
            Dim results() As Object = Me.Invoke("BRAVEBEX__Insert", New Object() {sCode, sData, lID})
            ' results(1) is the returned lID because lID is the only ByRef parameter. Element 0
            ' remains the function result.
            lID = CType(results(1),Long)
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' In the background form lID is ByVal, so the returned value reaches callers only through
        ''' the Results array given to the event args.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            Me.BRAVEBEX__InsertAsync(sCode, sData, lID, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__InsertOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__InsertOperationCompleted = AddressOf Me.OnBRAVEBEX__InsertOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, sData, lID.
            Me.InvokeAsync("BRAVEBEX__Insert", New Object() {sCode, sData, lID}, Me.BRAVEBEX__InsertOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__InsertOperationCompleted(ByVal arg As Object)
            ' A background Insert with no attached handler loses both its result and the returned
            ' lID.
            If (Not (Me.BRAVEBEX__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__InsertCompleted(Me, New BRAVEBEX__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Get_List", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_List(ByVal sCode As String) As String
            ' Sends only sCode, and the reply is one String.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_List", New Object() {sCode})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Get_ListAsync(ByVal sCode As String)
            Me.BRAVEBEX__Get_ListAsync(sCode, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Get_ListAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ListOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ListOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ListOperationCompleted
            End If
            ' The argument array has the single element sCode.
            Me.InvokeAsync("BRAVEBEX__Get_List", New Object() {sCode}, Me.BRAVEBEX__Get_ListOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Get_ListOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a Get_ListCompleted handler is attached.
            If (Not (Me.BRAVEBEX__Get_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_ListCompleted(Me, New BRAVEBEX__Get_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Get_Providers", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Providers(ByVal sCode As String) As String
            ' Sends only sCode, and the reply is one String.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Providers", New Object() {sCode})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Get_ProvidersAsync(ByVal sCode As String)
            Me.BRAVEBEX__Get_ProvidersAsync(sCode, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Get_ProvidersAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ProvidersOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ProvidersOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ProvidersOperationCompleted
            End If
            ' The argument array has the single element sCode.
            Me.InvokeAsync("BRAVEBEX__Get_Providers", New Object() {sCode}, Me.BRAVEBEX__Get_ProvidersOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Get_ProvidersOperationCompleted(ByVal arg As Object)
            ' Without a handler, a background Get_Providers result is discarded.
            If (Not (Me.BRAVEBEX__Get_ProvidersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_ProvidersCompleted(Me, New BRAVEBEX__Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Get_Provider", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Provider(ByVal sCode As String, ByVal lProvider As Long) As String
            ' Sends sCode and lProvider in that order, and lProvider is passed unchecked.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Provider", New Object() {sCode, lProvider})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Get_ProviderAsync(ByVal sCode As String, ByVal lProvider As Long)
            Me.BRAVEBEX__Get_ProviderAsync(sCode, lProvider, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Get_ProviderAsync(ByVal sCode As String, ByVal lProvider As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ProviderOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ProviderOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ProviderOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, lProvider.
            Me.InvokeAsync("BRAVEBEX__Get_Provider", New Object() {sCode, lProvider}, Me.BRAVEBEX__Get_ProviderOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Get_ProviderOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a Get_ProviderCompleted handler is attached.
            If (Not (Me.BRAVEBEX__Get_ProviderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_ProviderCompleted(Me, New BRAVEBEX__Get_ProviderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Report__Billing", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing(ByVal sCode As String, ByRef sPIDs As String) As String
            ' sPIDs goes out with the caller's current value, and the reply holds a replacement
            ' for it in element 1.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing", New Object() {sCode, sPIDs})
            ' The caller's sPIDs variable is overwritten before returning. Its value after the
            ' call is whatever the service sent back, not what was passed in.
            sPIDs = CType(results(1),String)
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' sPIDs is ByVal here, so the returned value appears only in the Results array passed to
        ''' the event args, not in the caller's variable.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Report__BillingAsync(ByVal sCode As String, ByVal sPIDs As String)
            Me.BRAVEBEX__Report__BillingAsync(sCode, sPIDs, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Report__BillingAsync(ByVal sCode As String, ByVal sPIDs As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__BillingOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__BillingOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__BillingOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, sPIDs.
            Me.InvokeAsync("BRAVEBEX__Report__Billing", New Object() {sCode, sPIDs}, Me.BRAVEBEX__Report__BillingOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Report__BillingOperationCompleted(ByVal arg As Object)
            ' With no handler attached, both the report String and the returned sPIDs from a
            ' background call are lost.
            If (Not (Me.BRAVEBEX__Report__BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Report__BillingCompleted(Me, New BRAVEBEX__Report__BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same in-and-out handling of sPIDs as BRAVEBEX__Report__Billing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Report__Billing_Billed", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing_Billed(ByVal sCode As String, ByRef sPIDs As String) As String
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing_Billed", New Object() {sCode, sPIDs})
            ' The copy-back into sPIDs must come before the Return, or the caller would keep the
            ' value it passed.
            sPIDs = CType(results(1),String)
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' sPIDs is ByVal here, and the service's value for it arrives only through the completion
        ''' Results array.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Report__Billing_BilledAsync(ByVal sCode As String, ByVal sPIDs As String)
            Me.BRAVEBEX__Report__Billing_BilledAsync(sCode, sPIDs, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Report__Billing_BilledAsync(ByVal sCode As String, ByVal sPIDs As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__Billing_BilledOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__Billing_BilledOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__Billing_BilledOperationCompleted
            End If
            ' Same argument order as the blocking call: sCode, sPIDs.
            Me.InvokeAsync("BRAVEBEX__Report__Billing_Billed", New Object() {sCode, sPIDs}, Me.BRAVEBEX__Report__Billing_BilledOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Report__Billing_BilledOperationCompleted(ByVal arg As Object)
            ' The event is raised only if a Report__Billing_BilledCompleted handler is attached.
            If (Not (Me.BRAVEBEX__Report__Billing_BilledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Report__Billing_BilledCompleted(Me, New BRAVEBEX__Report__Billing_BilledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Report__Billing_Update", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing_Update(ByVal sCode As String, ByVal lIDs() As Long) As String
            ' lIDs is placed in the argument array as one element rather than being spread out, so
            ' it is serialized as a single array parameter after sCode.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing_Update", New Object() {sCode, lIDs})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Report__Billing_UpdateAsync(ByVal sCode As String, ByVal lIDs() As Long)
            Me.BRAVEBEX__Report__Billing_UpdateAsync(sCode, lIDs, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Report__Billing_UpdateAsync(ByVal sCode As String, ByVal lIDs() As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__Billing_UpdateOperationCompleted
            End If
            ' The array is passed on as one element, exactly as in the blocking call.
            Me.InvokeAsync("BRAVEBEX__Report__Billing_Update", New Object() {sCode, lIDs}, Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Report__Billing_UpdateOperationCompleted(ByVal arg As Object)
            ' Without a handler attached, the background Report__Billing_Update result is
            ' discarded.
            If (Not (Me.BRAVEBEX__Report__Billing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Report__Billing_UpdateCompleted(Me, New BRAVEBEX__Report__Billing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.vendor.example/pulsar/actions/BRAVEBEX__Account_Pricing_Load", RequestNamespace:="http://wser.vendor.example/pulsar/actions/", ResponseNamespace:="http://wser.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Account_Pricing_Load(ByVal sCode As String) As String
            ' Sends only sCode, and the reply is one String.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Account_Pricing_Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The short overload forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Account_Pricing_LoadAsync(ByVal sCode As String)
            Me.BRAVEBEX__Account_Pricing_LoadAsync(sCode, Nothing)
        End Sub

        Public Overloads Sub BRAVEBEX__Account_Pricing_LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Account_Pricing_LoadOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Account_Pricing_LoadOperationCompleted = AddressOf Me.OnBRAVEBEX__Account_Pricing_LoadOperationCompleted
            End If
            ' The argument array has the single element sCode.
            Me.InvokeAsync("BRAVEBEX__Account_Pricing_Load", New Object() {sCode}, Me.BRAVEBEX__Account_Pricing_LoadOperationCompleted, userState)
        End Sub

        Private Sub OnBRAVEBEX__Account_Pricing_LoadOperationCompleted(ByVal arg As Object)
            ' The event is raised only if an Account_Pricing_LoadCompleted handler is attached.
            If (Not (Me.BRAVEBEX__Account_Pricing_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Account_Pricing_LoadCompleted(Me, New BRAVEBEX__Account_Pricing_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base, which finds the outstanding background call by the userState it
        ''' was started with. To cancel a particular call, start it with a distinct state object and
        ''' pass that same object here.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url, or one that is the String.Empty reference itself, returns False
            ' before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any other string is parsed as an absolute URI. A relative or malformed value throws
            ' UriFormatException out of this function, and from there out of the constructor or
            ' the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port comes from the URI, or from its scheme default when none is written: 80 for
            ' http and 443 for https. Neither default passes the 1024 test, so such a localhost
            ' URL is not treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
