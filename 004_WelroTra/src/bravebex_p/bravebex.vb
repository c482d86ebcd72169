' Exposes a SOAP web service to the rest of the program as a client proxy built on
' SoapHttpClientProtocol. Each blocking function hands its arguments to Invoke in declaration
' order, casts the first returned element to its result type, and copies a second element back
' into any ByRef argument. Each Async overload creates a SendOrPostCallback the first time it runs
' and passes it to InvokeAsync. The base class later calls the matching private handler, which
' wraps the InvokeCompletedEventArgs and raises the Completed event. The shadowed Url and
' UseDefaultCredentials properties share one flag, which decides whether default credentials are
' switched off when the endpoint moves away from a local server.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace bravebex_p
    
    ''' <summary>
    ''' Proxy for the bravebexSoap binding. Each operation appears as a blocking function, two Async
    ''' overloads and a private handler that raises the matching Completed event. The namespace here
    ''' and in each method attribute must match the service exactly, or the server will not
    ''' recognise the request elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="bravebexSoap", [Namespace]:="http://wser.telsania.com/pulsar/actions/")>  _
    Public Class bravebex
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the delegate that InvokeAsync calls back when a BRAVEBEX__Check_Account request
        ''' finishes. It stays Nothing until the first Async call creates it, and every later call
        ''' on this instance reuses it. The twenty other OperationCompleted fields below follow the
        ''' same rule for their own operation.
        ''' </summary>
        Private BRAVEBEX__Check_AccountOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Update_EventsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Update_RatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Change__ScheduleOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each operation needs its own callback field because each field points at a different
        ''' private handler, and each handler raises a different event.
        ''' </summary>
        Private BRAVEBEX__Change__StatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Close_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__DeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_CallListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_CallsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_Calls_SearchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__SendEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is filled only by BRAVEBEX__Add_CallAsync. A blocking BRAVEBEX__Add_Call never creates
        ''' it, because Invoke takes no callback.
        ''' </summary>
        Private BRAVEBEX__Add_CallOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Update_CallbOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_ListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_ProvidersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Get_ProviderOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three billing report operations keep separate callbacks. A completion is routed by
        ''' the delegate passed to InvokeAsync, so pointing two operations at one field would raise
        ''' the wrong Completed event.
        ''' </summary>
        Private BRAVEBEX__Report__BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Report__Billing_BilledOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BRAVEBEX__Report__Billing_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is False only after the constructor has switched on default credentials for a local
        ''' address by itself. It becomes True when the constructor finds a non-local address or
        ''' when the caller assigns UseDefaultCredentials. The Url setter reads it to decide whether
        ''' it may undo the constructor's choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Instances are usable as soon as they are built. The endpoint comes from application
        ''' settings, and credentials are decided once from that endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, so the address is stored before the
            ' local-server test below reads it back. An address that is not a valid absolute URI
            ' makes the setter's Uri parsing throw here, during construction.
            Me.Url = My.MySettings.Default.TPop_bravebex_bravebex
            ' Example: a configured address on localhost with port 8080 takes this branch and
            ' switches default credentials on. An address on a remote host, or on localhost with
            ' port 80, takes the Else branch and leaves credentials as the base class set them.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Runs the shadowed UseDefaultCredentials setter, which sets the flag to True as a
                ' side effect.
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because it undoes that setter's True. The Url
                ' setter can then tell that the constructor enabled credentials, not the caller.
                ' With the two lines swapped, the flag would stay True and the credentials would
                ' never be dropped when the address later moves to a remote host.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is fixed at True. Later Url changes then never
                ' touch UseDefaultCredentials unless the caller has to set it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base property so every change of endpoint can first decide whether to drop
        ''' credentials that were switched on only for a local server. Code that reaches the object
        ''' through a SoapHttpClientProtocol variable calls the base property instead and skips this
        ''' check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight from the base class; the shadow adds nothing on the read side.
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current address is a local server on port 1024 or
                ' above, the credentials were enabled by the constructor and not by the caller,
                ' and the new address is not local. Example: moving from localhost on port 8080 to
                ' a remote host switches default credentials off. Moving between two local ports,
                ' or any move after the caller has assigned UseDefaultCredentials, leaves them as
                ' they are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly and not Me, so the shadowed setter does not set the
                    ' flag to True. Because the old address is then remote, a later move back to a
                    ' local address does not switch the credentials on again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the test, because the test reads the old address from
                ' MyBase.Url. The new value is also parsed by the test, so an invalid URI throws
                ' before it is stored.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller has taken charge of
        ''' credentials.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value, which may have been set by the constructor, by the Url
                ' setter or by the caller.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Only the constructor's local branch ever clears this flag. Any assignment
                ' through this property, even of the value already in place, therefore stops the
                ' Url setter from changing credentials from then on.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only by the private completion handler after an Async call; the blocking
        ''' functions never raise any of these events. Each of the twenty-one events has its own
        ''' handler delegate type and its own event args type, and both are built from the same four
        ''' values of InvokeCompletedEventArgs.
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
        
        ''' <summary>
        ''' Subscribers receive the server's new lID only inside the Results passed to this event,
        ''' because the Async overloads cannot write back to the caller's variable.
        ''' </summary>
        Public Event BRAVEBEX__Add_CallCompleted As BRAVEBEX__Add_CallCompletedEventHandler
        
        Public Event BRAVEBEX__Update_CallbCompleted As BRAVEBEX__Update_CallbCompletedEventHandler
        
        Public Event BRAVEBEX__InsertCompleted As BRAVEBEX__InsertCompletedEventHandler
        
        Public Event BRAVEBEX__Get_ListCompleted As BRAVEBEX__Get_ListCompletedEventHandler
        
        Public Event BRAVEBEX__Get_ProvidersCompleted As BRAVEBEX__Get_ProvidersCompletedEventHandler
        
        Public Event BRAVEBEX__Get_ProviderCompleted As BRAVEBEX__Get_ProviderCompletedEventHandler
        
        ''' <summary>
        ''' Its Results carry the report string and the updated sPIDs. The Async overload has no
        ''' ByRef argument to receive the latter.
        ''' </summary>
        Public Event BRAVEBEX__Report__BillingCompleted As BRAVEBEX__Report__BillingCompletedEventHandler
        
        Public Event BRAVEBEX__Report__Billing_BilledCompleted As BRAVEBEX__Report__Billing_BilledCompletedEventHandler
        
        Public Event BRAVEBEX__Report__Billing_UpdateCompleted As BRAVEBEX__Report__Billing_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces. With
        ''' the Wrapped style, the method's parameter names become the child element names, so
        ''' renaming sCode or sAccount changes the XML the server receives without any compile
        ''' error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Check_Account", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Check_Account(ByVal sCode As String, ByVal sAccount As String) As Integer
            ' Invoke looks up this method's metadata by the name string, so the string must equal
            ' the function name. The array must list the arguments in declared parameter order,
            ' because the serializer pairs them by position. The call blocks until the reply
            ' arrives, and a SOAP fault or transport failure is thrown from here.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Check_Account", New Object() {sCode, sAccount})
            ' results(0) is the deserialized return element. In Visual Basic, CType of a Nothing
            ' element to Integer yields 0 instead of throwing, so a zero result does not by itself
            ' show that the server sent a value.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Starts the call and returns at once with Nothing as userState. The result arrives only
        ''' through BRAVEBEX__Check_AccountCompleted.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Check_AccountAsync(ByVal sCode As String, ByVal sAccount As String)
            Me.BRAVEBEX__Check_AccountAsync(sCode, sAccount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Several calls may be in flight at once through this overload, and the base class tells
        ''' them apart by userState. A second concurrent call that reuses the same non-null state
        ''' object is refused by the base class.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Check_AccountAsync(ByVal sCode As String, ByVal sAccount As String, ByVal userState As Object)
            ' The delegate is created without locking. Two threads starting their first call
            ' together may each create one, but both point to the same handler, so either one
            ' reaches it.
            If (Me.BRAVEBEX__Check_AccountOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Check_AccountOperationCompleted = AddressOf Me.OnBRAVEBEX__Check_AccountOperationCompleted
            End If
            ' Returns at once. The callback is posted through the synchronization context that is
            ' current on this thread, so in a UI application the Completed event arrives on the
            ' thread that started the call.
            Me.InvokeAsync("BRAVEBEX__Check_Account", New Object() {sCode, sAccount}, Me.BRAVEBEX__Check_AccountOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg arrives as Object because SendOrPostCallback takes Object. The CType below recovers
        ''' the InvokeCompletedEventArgs that the base class supplied.
        ''' </summary>
        Private Sub OnBRAVEBEX__Check_AccountOperationCompleted(ByVal arg As Object)
            ' BRAVEBEX__Check_AccountCompletedEvent is the backing delegate field that Visual
            ' Basic creates for the event. When nobody has subscribed, it is Nothing, and the
            ' result, including any error, is dropped without notice.
            If (Not (Me.BRAVEBEX__Check_AccountCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. Errors from an
                ' Async call are reported only here, not thrown, so handlers should check Error
                ' and Cancelled before reading the result.
                RaiseEvent BRAVEBEX__Check_AccountCompleted(Me, New BRAVEBEX__Check_AccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same wire rules as BRAVEBEX__Check_Account and returns the server's string reply.
        ''' lID is sent as a 64-bit long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Update_Events", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Events(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long) As String
            ' A missing return element becomes Nothing through CType to String, not an empty
            ' string, so callers comparing the reply should allow for both.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Events", New Object() {sCode, sNote, sWho, sData, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Update_EventsAsync(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long)
            ' The Nothing userState leaves this call indistinguishable from other state-less calls
            ' when the Completed event fires.
            Me.BRAVEBEX__Update_EventsAsync(sCode, sNote, sWho, sData, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Update_EventsAsync(ByVal sCode As String, ByVal sNote As String, ByVal sWho As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_EventsOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Update_EventsOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_EventsOperationCompleted
            End If
            ' lID is boxed into the Object array, which copies the Long. Changing the caller's
            ' variable after this line does not alter the queued request.
            Me.InvokeAsync("BRAVEBEX__Update_Events", New Object() {sCode, sNote, sWho, sData, lID}, Me.BRAVEBEX__Update_EventsOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Update_EventsOperationCompleted(ByVal arg As Object)
            ' The same subscriber check as the other handlers: with no handler attached, the reply
            ' of an update is discarded.
            If (Not (Me.BRAVEBEX__Update_EventsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Update_EventsCompleted(Me, New BRAVEBEX__Update_EventsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The four Double rates go out as xs:double in their round-trip text form. A sum such as
        ''' 0.1 + 0.2 is sent as 0.30000000000000004, not rounded to two decimals, so any rounding
        ''' has to happen before this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Update_Rates", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Rates(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long) As String
            ' Order matters: dLSServ, dLSKeyhole, dQServ, dQKeyhole share one type. Swapping two
            ' of them at the call site compiles and sends the rates under the wrong element names.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Rates", New Object() {sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Update_RatesAsync(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long)
            ' Forwards the same six values with a Nothing state; any rounding of the rates must
            ' already be done, since nothing here alters them.
            Me.BRAVEBEX__Update_RatesAsync(sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Update_RatesAsync(ByVal sCode As String, ByVal dLSServ As Double, ByVal dLSKeyhole As Double, ByVal dQServ As Double, ByVal dQKeyhole As Double, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_RatesOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Update_RatesOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_RatesOperationCompleted
            End If
            ' The Doubles are boxed copies, so later changes to the caller's variables are not
            ' seen by this request.
            Me.InvokeAsync("BRAVEBEX__Update_Rates", New Object() {sCode, dLSServ, dLSKeyhole, dQServ, dQKeyhole, lID}, Me.BRAVEBEX__Update_RatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Update_RatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Update_RatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string reply reaches handlers only through the event args built here.
                RaiseEvent BRAVEBEX__Update_RatesCompleted(Me, New BRAVEBEX__Update_RatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dSchedule is written as xs:dateTime, and the way its offset is written depends on its
        ''' Kind. A Local value and a Utc value with the same clock reading can therefore reach the
        ''' server as different instants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Change__Schedule", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Change__Schedule(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date) As String
            ' Date is a value type, so the element is always sent. A Date left as Nothing in
            ' Visual Basic goes out as DateTime.MinValue and is not omitted.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Change__Schedule", New Object() {sCode, lID, dSchedule})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Change__ScheduleAsync(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date)
            Me.BRAVEBEX__Change__ScheduleAsync(sCode, lID, dSchedule, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Change__ScheduleAsync(ByVal sCode As String, ByVal lID As Long, ByVal dSchedule As Date, ByVal userState As Object)
            If (Me.BRAVEBEX__Change__ScheduleOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Change__ScheduleOperationCompleted = AddressOf Me.OnBRAVEBEX__Change__ScheduleOperationCompleted
            End If
            ' The Date is copied into the array with its Kind, so the offset rule above applies to
            ' the Async path as well.
            Me.InvokeAsync("BRAVEBEX__Change__Schedule", New Object() {sCode, lID, dSchedule}, Me.BRAVEBEX__Change__ScheduleOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Change__ScheduleOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Change__ScheduleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Change__ScheduleCompleted(Me, New BRAVEBEX__Change__ScheduleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' iStatus goes out as a plain xs:int. No range is checked on this side, so any Integer,
        ''' including a negative one, reaches the server unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Change__Status", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Change__Status(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer) As String
            ' The three-element array must keep sCode, lID, iStatus in this order to match the
            ' parameter list the serializer reads.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Change__Status", New Object() {sCode, lID, iStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Change__StatusAsync(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer)
            Me.BRAVEBEX__Change__StatusAsync(sCode, lID, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Change__StatusAsync(ByVal sCode As String, ByVal lID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Change__StatusOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Change__StatusOperationCompleted = AddressOf Me.OnBRAVEBEX__Change__StatusOperationCompleted
            End If
            ' The same positional array as the blocking call; the two must be kept in step when a
            ' parameter is added.
            Me.InvokeAsync("BRAVEBEX__Change__Status", New Object() {sCode, lID, iStatus}, Me.BRAVEBEX__Change__StatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Change__StatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Change__StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Change__StatusCompleted(Me, New BRAVEBEX__Change__StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seventeen parameters, twelve of them Double. A caller that swaps two amounts compiles
        ''' without error and sends the wrong figures, because only these parameter names tell them
        ''' apart on the wire. Named arguments at the call site make the pairing explicit.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Close_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Close_Call(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer) As String
            ' The order of this array, of the array in the Async overload, and of the parameter
            ' list must stay identical. A mismatch sends values under the wrong element names with
            ' no compile-time check.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Close_Call", New Object() {sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles})
            ' The reply is a single String; the closing amounts are not echoed back by this
            ' function.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Close_CallAsync(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer)
            ' Appends Nothing as an eighteenth argument for userState; every other value is
            ' forwarded in the same order.
            Me.BRAVEBEX__Close_CallAsync(sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Close_CallAsync(ByVal sCode As String, ByVal Q_Svr As Double, ByVal Q_PKey As Double, ByVal Q_Other As Double, ByVal Q_Tax As Double, ByVal Q_Parts As Double, ByVal LS_Svr As Double, ByVal LS_PKey As Double, ByVal LS_Other As Double, ByVal Fee_Service As Double, ByVal Fee_PKey As Double, ByVal Fee_Other As Double, ByVal Fee_Parts As Double, ByVal CC_Digits As String, ByVal CC_Approval As String, ByVal lID As Long, ByVal iKeyHoles As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Close_CallOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Close_CallOperationCompleted = AddressOf Me.OnBRAVEBEX__Close_CallOperationCompleted
            End If
            ' CC_Digits and CC_Approval are plain strings in the array, serialized like any other
            ' string element.
            Me.InvokeAsync("BRAVEBEX__Close_Call", New Object() {sCode, Q_Svr, Q_PKey, Q_Other, Q_Tax, Q_Parts, LS_Svr, LS_PKey, LS_Other, Fee_Service, Fee_PKey, Fee_Other, Fee_Parts, CC_Digits, CC_Approval, lID, iKeyHoles}, Me.BRAVEBEX__Close_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Close_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Close_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get only the string reply, the error state and the userState; none of
                ' the submitted amounts are in Results.
                RaiseEvent BRAVEBEX__Close_CallCompleted(Me, New BRAVEBEX__Close_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As String
            ' sData is sent as one string element. Any markup inside it is escaped by the
            ' serializer and is not embedded as XML, so the server receives it as text.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update", New Object() {sCode, sData, lID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' As elsewhere, lID is taken ByVal, so nothing the server returns can change the
            ' caller's id through this path.
            Me.BRAVEBEX__UpdateAsync(sCode, sData, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__UpdateOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__UpdateOperationCompleted = AddressOf Me.OnBRAVEBEX__UpdateOperationCompleted
            End If
            ' Same three arguments as the blocking call; the reply string reaches only
            ' BRAVEBEX__UpdateCompleted subscribers.
            Me.InvokeAsync("BRAVEBEX__Update", New Object() {sCode, sData, lID}, Me.BRAVEBEX__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__UpdateCompleted(Me, New BRAVEBEX__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations here, the reply is a Boolean and not a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Delete", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            Dim results() As Object = Me.Invoke("BRAVEBEX__Delete", New Object() {sCode, lID})
            ' CType of a Nothing element to Boolean yields False, so a missing reply looks the
            ' same as a refused delete.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BRAVEBEX__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            Me.BRAVEBEX__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__DeleteOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__DeleteOperationCompleted = AddressOf Me.OnBRAVEBEX__DeleteOperationCompleted
            End If
            ' Two arguments only. Concurrent deletes can share a Nothing state but not the same
            ' non-null state object.
            Me.InvokeAsync("BRAVEBEX__Delete", New Object() {sCode, lID}, Me.BRAVEBEX__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the Boolean at index 0; Error must be checked first, since a
                ' failed call has no usable value there.
                RaiseEvent BRAVEBEX__DeleteCompleted(Me, New BRAVEBEX__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode; whatever filtering the server applies is not controlled from this
        ''' side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Get_CallList", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_CallList(ByVal sCode As String) As String
            ' Even a single argument travels in an Object array, because Invoke always takes the
            ' arguments as one list.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_CallList", New Object() {sCode})
            ' The whole list comes back as one String, and parsing it is left to the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_CallListAsync(ByVal sCode As String)
            Me.BRAVEBEX__Get_CallListAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_CallListAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_CallListOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_CallListOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_CallListOperationCompleted
            End If
            Me.InvokeAsync("BRAVEBEX__Get_CallList", New Object() {sCode}, Me.BRAVEBEX__Get_CallListOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_CallListOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_CallListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_CallListCompleted(Me, New BRAVEBEX__Get_CallListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Get_Calls", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Calls(ByVal sCode As String, ByVal iStatus As Integer) As String
            ' iStatus is always sent, because value types cannot be omitted from the request.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Calls", New Object() {sCode, iStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_CallsAsync(ByVal sCode As String, ByVal iStatus As Integer)
            Me.BRAVEBEX__Get_CallsAsync(sCode, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_CallsAsync(ByVal sCode As String, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_CallsOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_CallsOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_CallsOperationCompleted
            End If
            ' The same two arguments as the blocking call; the list string reaches only
            ' BRAVEBEX__Get_CallsCompleted.
            Me.InvokeAsync("BRAVEBEX__Get_Calls", New Object() {sCode, iStatus}, Me.BRAVEBEX__Get_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_CallsCompleted(Me, New BRAVEBEX__Get_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eight positional arguments. dStart and dEnd are separate dateTimes whose order is not
        ''' checked here, and both follow the Kind rule noted on BRAVEBEX__Change__Schedule.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Get_Calls_Search", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Calls_Search(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long) As String
            ' Every argument except the two strings is a value type, so each numeric filter and
            ' both dates are always sent. There is no way to leave one out from this side.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Calls_Search", New Object() {sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_Calls_SearchAsync(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long)
            ' Eight values and a Nothing state are forwarded unchanged, including dates in any
            ' order.
            Me.BRAVEBEX__Get_Calls_SearchAsync(sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_Calls_SearchAsync(ByVal sCode As String, ByVal sSearch As String, ByVal lPID As Long, ByVal iStatus As Integer, ByVal dStart As Date, ByVal dEnd As Date, ByVal iSearch_On As Integer, ByVal lWO As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_Calls_SearchOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_Calls_SearchOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_Calls_SearchOperationCompleted
            End If
            ' The array order must match the eight parameters of the blocking function, because
            ' both calls are serialized from the same method description.
            Me.InvokeAsync("BRAVEBEX__Get_Calls_Search", New Object() {sCode, sSearch, lPID, iStatus, dStart, dEnd, iSearch_On, lWO}, Me.BRAVEBEX__Get_Calls_SearchOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_Calls_SearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_Calls_SearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The search result string reaches handlers only through the event args built
                ' here.
                RaiseEvent BRAVEBEX__Get_Calls_SearchCompleted(Me, New BRAVEBEX__Get_Calls_SearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The subject and body are sent as plain string elements, escaped like other strings. The
        ''' Boolean reply is the only signal that comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__SendEmail", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__SendEmail(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String) As Boolean
            ' sTarget is passed on as given; no address checking happens on this side.
            Dim results() As Object = Me.Invoke("BRAVEBEX__SendEmail", New Object() {sCode, sTarget, sSubject, sBody})
            ' As with the delete call, a missing Boolean element converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub BRAVEBEX__SendEmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String)
            Me.BRAVEBEX__SendEmailAsync(sCode, sTarget, sSubject, sBody, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__SendEmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal userState As Object)
            If (Me.BRAVEBEX__SendEmailOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__SendEmailOperationCompleted = AddressOf Me.OnBRAVEBEX__SendEmailOperationCompleted
            End If
            ' A queued e-mail request can be cancelled through CancelAsync only while its
            ' userState can still be matched.
            Me.InvokeAsync("BRAVEBEX__SendEmail", New Object() {sCode, sTarget, sSubject, sBody}, Me.BRAVEBEX__SendEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__SendEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__SendEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__SendEmailCompleted(Me, New BRAVEBEX__SendEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is sent with its current value and then replaced by the server's second result, so
        ''' callers must pass a variable and not an expression.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Add_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Add_Call(ByVal sCode As String, ByVal sData As String, ByRef lID As Long, ByVal iStatus As Integer) As String
            ' The request carries the value lID has at call time.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Add_Call", New Object() {sCode, sData, lID, iStatus})
            ' results(1) holds the out value that follows the return element. Example: if the
            ' reply holds OK and 57, the function returns OK and the caller's lID becomes 57,
            ' whatever it was before. This line runs only when Invoke succeeds, so a fault leaves
            ' lID unchanged.
            lID = CType(results(1),Long)
            ' The return string is read after the out value; the order of these two lines does not
            ' matter, since both come from the same array.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The Async overloads take lID ByVal. The server's returned value reaches only the Results
        ''' given to BRAVEBEX__Add_CallCompleted, never the caller's variable.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Add_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal iStatus As Integer)
            Me.BRAVEBEX__Add_CallAsync(sCode, sData, lID, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Add_CallAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Add_CallOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Add_CallOperationCompleted = AddressOf Me.OnBRAVEBEX__Add_CallOperationCompleted
            End If
            ' The copy of lID in this array is what the server sees; the caller's variable is
            ' never written by this path.
            Me.InvokeAsync("BRAVEBEX__Add_Call", New Object() {sCode, sData, lID, iStatus}, Me.BRAVEBEX__Add_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Add_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Add_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array given to the event args holds the return string at index 0 and
                ' the server's lID at index 1, the same layout the blocking function reads.
                RaiseEvent BRAVEBEX__Add_CallCompleted(Me, New BRAVEBEX__Add_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same shape as BRAVEBEX__Update, with lPID and iStatus added. Here lID is ByVal,
        ''' so unlike Add_Call and Insert the server cannot change the caller's id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Update_Callb", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Update_Callb(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer) As String
            ' Five values in declared order: sCode, sData, lID, lPID, iStatus.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Update_Callb", New Object() {sCode, sData, lID, lPID, iStatus})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Update_CallbAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer)
            Me.BRAVEBEX__Update_CallbAsync(sCode, sData, lID, lPID, iStatus, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Update_CallbAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal lPID As Long, ByVal iStatus As Integer, ByVal userState As Object)
            If (Me.BRAVEBEX__Update_CallbOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Update_CallbOperationCompleted = AddressOf Me.OnBRAVEBEX__Update_CallbOperationCompleted
            End If
            ' The same five-element array as the blocking call, serialized from the same method
            ' description.
            Me.InvokeAsync("BRAVEBEX__Update_Callb", New Object() {sCode, sData, lID, lPID, iStatus}, Me.BRAVEBEX__Update_CallbOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Update_CallbOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Update_CallbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Update_CallbCompleted(Me, New BRAVEBEX__Update_CallbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lID is in-out as in BRAVEBEX__Add_Call: the caller's variable is overwritten with results(1)
        ''' after the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Insert(ByVal sCode As String, ByVal sData As String, ByRef lID As Long) As String
            ' lID's current value goes out in the request as the third element.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Insert", New Object() {sCode, sData, lID})
            ' Assigned only after Invoke returns without a fault, so a failed insert leaves the
            ' caller's lID as it was.
            lID = CType(results(1),Long)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' As with BRAVEBEX__Add_CallAsync, the returned lID is available only through the Completed
        ''' event's Results.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            Me.BRAVEBEX__InsertAsync(sCode, sData, lID, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__InsertOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__InsertOperationCompleted = AddressOf Me.OnBRAVEBEX__InsertOperationCompleted
            End If
            ' lID is copied into the array, so the caller's variable keeps its old value even
            ' after the server replies.
            Me.InvokeAsync("BRAVEBEX__Insert", New Object() {sCode, sData, lID}, Me.BRAVEBEX__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 1 holds the server's lID, next to the return string at index 0.
                RaiseEvent BRAVEBEX__InsertCompleted(Me, New BRAVEBEX__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Get_List", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_List(ByVal sCode As String) As String
            ' Takes only sCode, like BRAVEBEX__Get_CallList, and returns one string for the caller
            ' to parse.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_List", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_ListAsync(ByVal sCode As String)
            Me.BRAVEBEX__Get_ListAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_ListAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ListOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ListOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ListOperationCompleted
            End If
            ' Started without any filter argument; the list string reaches only
            ' BRAVEBEX__Get_ListCompleted.
            Me.InvokeAsync("BRAVEBEX__Get_List", New Object() {sCode}, Me.BRAVEBEX__Get_ListOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_ListOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_ListCompleted(Me, New BRAVEBEX__Get_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Get_Providers", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Providers(ByVal sCode As String) As String
            ' Returns all providers as one string, and splitting it is the caller's job.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Providers", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_ProvidersAsync(ByVal sCode As String)
            Me.BRAVEBEX__Get_ProvidersAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_ProvidersAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ProvidersOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ProvidersOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ProvidersOperationCompleted
            End If
            ' Same single-argument array as the blocking call.
            Me.InvokeAsync("BRAVEBEX__Get_Providers", New Object() {sCode}, Me.BRAVEBEX__Get_ProvidersOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_ProvidersOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_ProvidersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_ProvidersCompleted(Me, New BRAVEBEX__Get_ProvidersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Get_Provider", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Get_Provider(ByVal sCode As String, ByVal lProvider As Long) As String
            ' lProvider goes out as xs:long, and no check on its value is made here.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Get_Provider", New Object() {sCode, lProvider})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Get_ProviderAsync(ByVal sCode As String, ByVal lProvider As Long)
            Me.BRAVEBEX__Get_ProviderAsync(sCode, lProvider, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Get_ProviderAsync(ByVal sCode As String, ByVal lProvider As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Get_ProviderOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Get_ProviderOperationCompleted = AddressOf Me.OnBRAVEBEX__Get_ProviderOperationCompleted
            End If
            ' lProvider is boxed into the array as a copy.
            Me.InvokeAsync("BRAVEBEX__Get_Provider", New Object() {sCode, lProvider}, Me.BRAVEBEX__Get_ProviderOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Get_ProviderOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Get_ProviderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Get_ProviderCompleted(Me, New BRAVEBEX__Get_ProviderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Report__Billing", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing(ByVal sCode As String, ByRef sPIDs As String) As String
            ' sPIDs is both sent and replaced. A caller that still needs the original list must
            ' copy it to another variable before the call.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing", New Object() {sCode, sPIDs})
            ' Runs only after a successful Invoke; on a fault, sPIDs keeps the value the caller
            ' passed.
            sPIDs = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' sPIDs is ByVal here, so the updated value comes back only through the Results of
        ''' BRAVEBEX__Report__BillingCompleted.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Report__BillingAsync(ByVal sCode As String, ByVal sPIDs As String)
            Me.BRAVEBEX__Report__BillingAsync(sCode, sPIDs, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Report__BillingAsync(ByVal sCode As String, ByVal sPIDs As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__BillingOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__BillingOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__BillingOperationCompleted
            End If
            ' The array holds the caller's sPIDs string as sent; any replacement from the server
            ' goes only into the event Results.
            Me.InvokeAsync("BRAVEBEX__Report__Billing", New Object() {sCode, sPIDs}, Me.BRAVEBEX__Report__BillingOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Report__BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Report__BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results index 1 carries the updated sPIDs, next to the report string at index 0.
                RaiseEvent BRAVEBEX__Report__BillingCompleted(Me, New BRAVEBEX__Report__BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same in-out handling of sPIDs as BRAVEBEX__Report__Billing. The caller's string is
        ''' overwritten after the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Report__Billing_Billed", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing_Billed(ByVal sCode As String, ByRef sPIDs As String) As String
            ' The same two-element layout as BRAVEBEX__Report__Billing; only the operation name
            ' differs.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing_Billed", New Object() {sCode, sPIDs})
            ' Overwrites the caller's string only when the call succeeds.
            sPIDs = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The updated sPIDs reaches the caller only through BRAVEBEX__Report__Billing_BilledCompleted.
        ''' </summary>
        Public Overloads Sub BRAVEBEX__Report__Billing_BilledAsync(ByVal sCode As String, ByVal sPIDs As String)
            Me.BRAVEBEX__Report__Billing_BilledAsync(sCode, sPIDs, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Report__Billing_BilledAsync(ByVal sCode As String, ByVal sPIDs As String, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__Billing_BilledOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__Billing_BilledOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__Billing_BilledOperationCompleted
            End If
            ' As in the billing report overload, sPIDs is ByVal and the server's version stays in
            ' Results.
            Me.InvokeAsync("BRAVEBEX__Report__Billing_Billed", New Object() {sCode, sPIDs}, Me.BRAVEBEX__Report__Billing_BilledOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Report__Billing_BilledOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Report__Billing_BilledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Report__Billing_BilledCompleted(Me, New BRAVEBEX__Report__Billing_BilledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' lIDs goes out as a repeated long element inside the request, one entry for each array
        ''' item, in array order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/BRAVEBEX__Report__Billing_Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BRAVEBEX__Report__Billing_Update(ByVal sCode As String, ByVal lIDs() As Long) As String
            ' The array itself is placed in the argument list without a copy, so its contents
            ' should stay unchanged until the request has been sent.
            Dim results() As Object = Me.Invoke("BRAVEBEX__Report__Billing_Update", New Object() {sCode, lIDs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BRAVEBEX__Report__Billing_UpdateAsync(ByVal sCode As String, ByVal lIDs() As Long)
            Me.BRAVEBEX__Report__Billing_UpdateAsync(sCode, lIDs, Nothing)
        End Sub
        
        Public Overloads Sub BRAVEBEX__Report__Billing_UpdateAsync(ByVal sCode As String, ByVal lIDs() As Long, ByVal userState As Object)
            If (Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted Is Nothing) Then
                Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted = AddressOf Me.OnBRAVEBEX__Report__Billing_UpdateOperationCompleted
            End If
            ' The Async path also holds the caller's array by reference; keep it unchanged until
            ' BRAVEBEX__Report__Billing_UpdateCompleted fires.
            Me.InvokeAsync("BRAVEBEX__Report__Billing_Update", New Object() {sCode, lIDs}, Me.BRAVEBEX__Report__Billing_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnBRAVEBEX__Report__Billing_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.BRAVEBEX__Report__Billing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BRAVEBEX__Report__Billing_UpdateCompleted(Me, New BRAVEBEX__Report__Billing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels a pending Async call whose userState matches. The Completed event for that call
        ''' is then raised with Cancelled set to True, and no result is delivered.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Counts a URL as a local server only when its host text is localhost, in any letter case,
        ''' and its port is 1024 or above. Example: localhost on port 8080 returns True. Localhost
        ''' on port 80, or a numeric loopback address on port 8080, returns False, because the port
        ''' is too low or the host text differs.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL counts as not local, which lets the Url setter run its test before any
            ' address has been stored.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, so an invalid
            ' address fails here, inside the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port gives the scheme's default when none is written, so an http address without a
            ' port reads as 80 and is never treated as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
