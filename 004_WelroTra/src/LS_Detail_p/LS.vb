' Acts as a SOAP client for a remote service with twenty-two operations. Each operation sends the
' same three values: a string payload, a string code and a single-precision location id. Each one
' gets a string back. Every operation has a blocking function built on Invoke, two Async subs
' built on InvokeAsync, and a private callback that turns the raw completion into that operation's
' typed event. The eleven Save operations only send the payload; the eleven Load operations also
' read a replacement payload from the second slot of the response. The constructor, the Url setter
' and the UseDefaultCredentials setter share one flag that decides whether default credentials are
' dropped when the endpoint moves off a local host.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LS_Detail_p
    
    ''' <summary>
    ''' The binding attribute ties the class to the SOAP binding named LSSoap, in the same namespace
    ''' that every operation below uses. DebuggerStepThrough makes the debugger step over these
    ''' members, so stopping inside one needs an explicit breakpoint. The class inherits all request
    ''' building, serialization and thread handling from SoapHttpClientProtocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LSSoap", [Namespace]:="http://wser.telsania.com/pserv/")>  _
    Public Class LS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one cached completion delegate. Its Async sub creates it on first use
        ''' and reuses it for every later call, and InvokeAsync reports the outcome through it to
        ''' the matching On...OperationCompleted method.
        ''' </summary>
        Private lsd__Save_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Like every ...OperationCompleted field here, this stays Nothing until its Async method
        ''' first runs, and nothing in the class clears it afterwards.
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
        
        Private lsd__Save_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_GenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Lock_ServOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_BillingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth__DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_Oth__ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Save_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or once the constructor found a
        ''' non-local endpoint. While it is False, the Url setter may turn default credentials off
        ''' when the address leaves localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the proxy against the endpoint stored in the application settings and decides the
        ''' starting credential mode from that address.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter below rather than the base
            ' property directly, so the credential check there compares the base URL as it stood
            ' before with the configured one.
            Me.Url = Global.WelroTra.My.MySettings.Default.TPop_b_LS_Detail_LS
            ' A localhost address on a port of 1024 or more takes the first branch. A remote host,
            ' or localhost on the default HTTP port 80, takes the second.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This reset has to follow the assignment above, because the shadowed
                ' UseDefaultCredentials setter always marks the flag explicit. Clearing it again
                ' keeps the credentials as an automatic choice that a later move to a remote
                ' address may undo.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set at once, so no later Url change will
                ' switch credentials off on its own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving the proxy away from a local endpoint also drops
        ''' default credentials that were only switched on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Three conditions must all hold: the current address is local, no caller has set
                ' UseDefaultCredentials, and the new address is not local. For example, a proxy
                ' built against localhost on port 8080 and then pointed at a remote server goes
                ' from True to False. If the caller had set the property first, it stays as set.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written on MyBase so the flag stays False. Going through the shadowed
                    ' property would record the automatic change as an explicit caller choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads MyBase.Url before this assignment, so it always compares
                ' the old address with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that a caller made the choice, which stops the
        ''' Url setter from overriding it later.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set on every assignment, including one to False or one that repeats the current
                ' value, so any explicit write counts as a deliberate choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each operation has its own Completed event, raised only from its On...OperationCompleted
        ''' method after an Async call. Handlers receive an args object built from the raw Results
        ''' array, the error, the cancel flag and the user state.
        ''' </summary>
        Public Event lsd__Save_Company_InfoCompleted As lsd__Save_Company_InfoCompletedEventHandler
        
        ''' <summary>
        ''' For the Load operations this event is the only place an async caller can get the
        ''' returned payload, because the Async subs take sBox by value.
        ''' </summary>
        Public Event lsd__Load_Company_InfoCompleted As lsd__Load_Company_InfoCompletedEventHandler
        
        Public Event lsd__Save_Comp_OthCompleted As lsd__Save_Comp_OthCompletedEventHandler
        
        Public Event lsd__Save_MSA_ZipCompleted As lsd__Save_MSA_ZipCompletedEventHandler
        
        Public Event lsd__Load_Company_OthCompleted As lsd__Load_Company_OthCompletedEventHandler
        
        Public Event lsd__Load_loc_ZipCompleted As lsd__Load_loc_ZipCompletedEventHandler
        
        Public Event lsd__Save_Loc_MSACompleted As lsd__Save_Loc_MSACompletedEventHandler
        
        Public Event lsd__Load_Loc_MSACompleted As lsd__Load_Loc_MSACompletedEventHandler
        
        Public Event lsd__Save_Loc_AddCompleted As lsd__Save_Loc_AddCompletedEventHandler
        
        Public Event lsd__Load_Loc_AddCompleted As lsd__Load_Loc_AddCompletedEventHandler
        
        Public Event lsd__Save_Lock_GenCompleted As lsd__Save_Lock_GenCompletedEventHandler
        
        Public Event lsd__Save_Lock_ServCompleted As lsd__Save_Lock_ServCompletedEventHandler
        
        Public Event lsd__Load_Lock_GenCompleted As lsd__Load_Lock_GenCompletedEventHandler
        
        Public Event lsd__Load_Lock_ServCompleted As lsd__Load_Lock_ServCompletedEventHandler
        
        Public Event lsd__Save_Oth_BillingCompleted As lsd__Save_Oth_BillingCompletedEventHandler
        
        Public Event lsd__Load_Oth_BillingCompleted As lsd__Load_Oth_BillingCompletedEventHandler
        
        Public Event lsd__Save_Oth__DispCompleted As lsd__Save_Oth__DispCompletedEventHandler
        
        Public Event lsd__Load_Oth_DispCompleted As lsd__Load_Oth_DispCompletedEventHandler
        
        Public Event lsd__Save_Oth__ShipCompleted As lsd__Save_Oth__ShipCompletedEventHandler
        
        Public Event lsd__Load_Oth_ShipCompleted As lsd__Load_Oth_ShipCompletedEventHandler
        
        Public Event lsd__Load_PartsCompleted As lsd__Load_PartsCompletedEventHandler
        
        Public Event lsd__Save_PartsCompleted As lsd__Save_PartsCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: the three arguments go out as child elements of a request
        ''' element named after the operation, and the reply is read back the same way. The action,
        ''' operation name and parameter names must stay in step with the service contract, since
        ''' the compiler cannot check them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Company_Info", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Company_Info(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke finds this method by the name given, serializes the array in order and blocks
            ' until the reply arrives. It returns the outputs with the return value first. A
            ' server fault is thrown as SoapException and a transport failure as WebException.
            ' Loc_Id is a Single, which holds whole numbers exactly only up to 16,777,216, so
            ' 16,777,217 would travel as 16,777,216.
            Dim results() As Object = Me.Invoke("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' Only the return value is read. sBox is passed by value here, so a Save call never
            ' changes the caller's string. A Nothing result casts to Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so the Completed event for this call reports UserState
        ''' as Nothing.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call and returns at once; the outcome arrives later through the Completed
        ''' event, not as a return value.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The delegate is created only on the first async call and then reused by every later
            ' call of this operation.
            If (Me.lsd__Save_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Save_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Save_Company_InfoOperationCompleted
            End If
            ' The callback is posted through the synchronization context that was current when
            ' this line ran, so in a UI application the Completed event fires on the UI thread.
            ' userState identifies the call for CancelAsync and comes back as UserState.
            Me.InvokeAsync("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Company_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Adapts the untyped completion from InvokeAsync into this operation's own event.
        ''' </summary>
        Private Sub Onlsd__Save_Company_InfoOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of the event. With no handler attached, the outcome,
            ' including any error, is silently dropped.
            If (Not (Me.lsd__Save_Company_InfoCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, which is why a
                ' direct cast is used.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Nothing is thrown here. A failed or cancelled call arrives with Error or
                ' Cancelled set, and handlers must check those before reading results.
                RaiseEvent lsd__Save_Company_InfoCompleted(Me, New lsd__Save_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the Save operations, the response for this operation carries an output element
        ''' for sBox as well as the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Company_Info", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Info(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox goes out with its current value, so the caller can send input in it; it is
            ' replaced by the server's version once the reply is read.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' results(1) holds the returned sBox. If Invoke throws, this line never runs and the
            ' caller's variable keeps its old value.
            sBox = CType(results(1),String)
            ' results(0) is the function's own return value, kept apart from the refreshed sBox.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Takes sBox by value, so the caller's variable is not updated. The new content reaches
        ''' the caller only through the results given to the Completed event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same start-and-return pattern as the other Async subs, with this operation's own
        ''' delegate and event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Load_Company_InfoOperationCompleted
            End If
            ' The current sBox is still sent as input, exactly as in the blocking version.
            Me.InvokeAsync("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Company_InfoOperationCompleted(ByVal arg As Object)
            ' Without a handler the reloaded sBox is lost, since there is no ByRef argument to
            ' receive it.
            If (Not (Me.lsd__Load_Company_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args get the whole Results array, so handlers find the return value and the
                ' refreshed sBox in the same two slots the blocking call reads.
                RaiseEvent lsd__Load_Company_InfoCompleted(Me, New lsd__Load_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as the other operations; only the action and operation name
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Comp_Oth", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Comp_Oth(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Follows the Save shape: three inputs out, one string back, nothing written back into
            ' the arguments.
            Dim results() As Object = Me.Invoke("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id})
            ' An exception from Invoke leaves this line unreached, so a caller sees either a
            ' string or an exception, never both.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand for the four-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Comp_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps its own delegate field, so calls to different operations never
        ''' share a callback.
        ''' </summary>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Comp_OthOperationCompleted Is Nothing) Then
                Me.lsd__Save_Comp_OthOperationCompleted = AddressOf Me.Onlsd__Save_Comp_OthOperationCompleted
            End If
            ' Several async calls may be pending at once. Their user states tell their completions
            ' apart in the handlers.
            Me.InvokeAsync("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Comp_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Comp_OthOperationCompleted(ByVal arg As Object)
            ' Only this operation's event is checked; handlers on other events are not involved.
            If (Not (Me.lsd__Save_Comp_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed through untouched, so the return value stays at index 0.
                RaiseEvent lsd__Save_Comp_OthCompleted(Me, New lsd__Save_Comp_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Bound to its own action in the service namespace, like each method in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_MSA_Zip", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_MSA_Zip(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The argument order in the array must match the parameter order of this method,
            ' because Invoke maps values by position.
            Dim results() As Object = Me.Invoke("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id})
            ' The reply's first output is the string result; a Save reply has no other output.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as the user state.
            Me.lsd__Save_MSA_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The delegate is made lazily and reused afterwards.
            If (Me.lsd__Save_MSA_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Save_MSA_ZipOperationCompleted = AddressOf Me.Onlsd__Save_MSA_ZipOperationCompleted
            End If
            ' Returns before the server answers; a failure appears later in the event's Error, not
            ' as an exception here.
            Me.InvokeAsync("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_MSA_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_MSA_ZipOperationCompleted(ByVal arg As Object)
            ' With no subscriber the completion is discarded.
            If (Not (Me.lsd__Save_MSA_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied as received, so handlers can match
                ' this completion to the call that started it.
                RaiseEvent lsd__Save_MSA_ZipCompleted(Me, New lsd__Save_MSA_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Load operation: its reply has a second output that replaces sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Company_Oth", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Oth(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Sends the caller's current sBox along with the code and location id.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id})
            ' Overwrites the caller's sBox with the server's copy; the server may return Nothing,
            ' which then replaces the old text.
            sBox = CType(results(1),String)
            ' The return value is read separately from the refreshed payload.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async form cannot refresh the caller's sBox; read it from the Completed event
        ''' instead.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Delegate created on first use, then reused.
            If (Me.lsd__Load_Company_OthOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_OthOperationCompleted = AddressOf Me.Onlsd__Load_Company_OthOperationCompleted
            End If
            ' Starts the call in the background and returns at once.
            Me.InvokeAsync("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Company_OthOperationCompleted(ByVal arg As Object)
            ' Unsubscribed completions are dropped, including their reloaded payload.
            If (Not (Me.lsd__Load_Company_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers see the return value and the refreshed sBox through the Results array
                ' given here.
                RaiseEvent lsd__Load_Company_OthCompleted(Me, New lsd__Load_Company_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as the other Load operations, under its own operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_loc_Zip", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_loc_Zip(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The blocking call waits for the full reply before either output is read.
            Dim results() As Object = Me.Invoke("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id})
            ' results(1) replaces the caller's sBox.
            sBox = CType(results(1),String)
            ' results(0) becomes the return value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Leaves the user state as Nothing.
            Me.lsd__Load_loc_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' First async use of this operation creates its callback; later uses reuse it.
            If (Me.lsd__Load_loc_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Load_loc_ZipOperationCompleted = AddressOf Me.Onlsd__Load_loc_ZipOperationCompleted
            End If
            ' The sBox sent is the value passed in; any later change to the caller's variable does
            ' not affect this request.
            Me.InvokeAsync("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_loc_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_loc_ZipOperationCompleted(ByVal arg As Object)
            ' Raises nothing when no handler is attached.
            If (Not (Me.lsd__Load_loc_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry the full Results array, with the refreshed payload at the
                ' second position.
                RaiseEvent lsd__Load_loc_ZipCompleted(Me, New lsd__Load_loc_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Loc_MSA", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_MSA(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Blocks the calling thread for the whole round trip, so a UI thread is frozen until
            ' it returns; use the Async form to avoid that.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            ' Only results(0) is read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with no user state.
            Me.lsd__Save_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Callback delegate is created once and then cached.
            If (Me.lsd__Save_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Save_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Save_Loc_MSAOperationCompleted
            End If
            ' Completion comes back through the synchronization context captured here.
            Me.InvokeAsync("lsd__Save_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_MSAOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Loc_MSAOperationCompleted(ByVal arg As Object)
            ' Completion is discarded when no handler is attached.
            If (Not (Me.lsd__Save_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error must be checked before using the results, since a failed call still raises
                ' this event.
                RaiseEvent lsd__Save_Loc_MSACompleted(Me, New lsd__Save_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Load operation; the reply includes a replacement for sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Loc_MSA", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_MSA(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The current sBox is sent as input before it is replaced.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            ' Writes the returned payload back into the caller's variable.
            sBox = CType(results(1),String)
            ' Returns the separate result string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' No user state is attached to this call.
            Me.lsd__Load_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Lazily created, reused delegate.
            If (Me.lsd__Load_Loc_MSAOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_MSAOperationCompleted = AddressOf Me.Onlsd__Load_Loc_MSAOperationCompleted
            End If
            ' Non-blocking; the refreshed payload only reaches the caller through the event.
            Me.InvokeAsync("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_MSAOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_MSAOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the loaded data is dropped.
            If (Not (Me.lsd__Load_Loc_MSACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes on the whole Results array, return value first and refreshed sBox second.
                RaiseEvent lsd__Load_Loc_MSACompleted(Me, New lsd__Load_Loc_MSACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Loc_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_Add(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Sends sBox, sCode and Loc_Id in that order, matching the method's parameters.
            Dim results() As Object = Me.Invoke("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            ' Nothing else from the reply is read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Shorthand with a Nothing user state.
            Me.lsd__Save_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Builds this operation's callback only on its first async use.
            If (Me.lsd__Save_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Save_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Save_Loc_AddOperationCompleted
            End If
            ' Returns immediately; watch the Completed event for the outcome.
            Me.InvokeAsync("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Loc_AddOperationCompleted(ByVal arg As Object)
            ' Completion is dropped when no handler is attached.
            If (Not (Me.lsd__Save_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the result string at index 0 of Results.
                RaiseEvent lsd__Save_Loc_AddCompleted(Me, New lsd__Save_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Load operation; the response has two outputs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Loc_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_Add(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Waits for the reply; a fault or network error throws before any output is read.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            ' Replaces the caller's sBox with the server's copy.
            sBox = CType(results(1),String)
            ' Returns the result string from index 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards without a user state.
            Me.lsd__Load_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The delegate is cached after first use.
            If (Me.lsd__Load_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Load_Loc_AddOperationCompleted
            End If
            ' The caller's variable is never refreshed by this async form.
            Me.InvokeAsync("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_AddOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when the event has no handler.
            If (Not (Me.lsd__Load_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The refreshed payload travels in Results at index 1.
                RaiseEvent lsd__Load_Loc_AddCompleted(Me, New lsd__Load_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Lock_Gen", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Gen(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same request shape as the other Save calls: payload, code, location id.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            ' The result string is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Calls the full overload with Nothing as state.
            Me.lsd__Save_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The callback delegate is lazily created and reused.
            If (Me.lsd__Save_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Save_Lock_GenOperationCompleted
            End If
            ' Background call; errors surface in the event, not here.
            Me.InvokeAsync("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_GenOperationCompleted(ByVal arg As Object)
            ' With no handler the completion is discarded.
            If (Not (Me.lsd__Save_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is true when CancelAsync stopped this call using its user state.
                RaiseEvent lsd__Save_Lock_GenCompleted(Me, New lsd__Save_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Lock_Serv", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Serv(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Blocks until the server replies or an exception is thrown.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            ' Reads only the first output.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' No user state is attached.
            Me.lsd__Save_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' First use creates the callback; it is reused afterwards.
            If (Me.lsd__Save_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Save_Lock_ServOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_ServOperationCompleted(ByVal arg As Object)
            ' Drops the result when no handler is attached.
            If (Not (Me.lsd__Save_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome unchanged into this operation's event.
                RaiseEvent lsd__Save_Lock_ServCompleted(Me, New lsd__Save_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Load operation; its reply refreshes sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Lock_Gen", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Gen(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox goes out as input even though it will be overwritten.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            ' results(1) becomes the caller's new sBox.
            sBox = CType(results(1),String)
            ' results(0) is the function result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as the user state.
            Me.lsd__Load_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Creates this operation's callback delegate once.
            If (Me.lsd__Load_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Load_Lock_GenOperationCompleted
            End If
            ' Use the Completed event to obtain the reloaded payload.
            Me.InvokeAsync("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Lock_GenOperationCompleted(ByVal arg As Object)
            ' Without a handler the reloaded data is lost.
            If (Not (Me.lsd__Load_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Return value and refreshed sBox both travel in Results.
                RaiseEvent lsd__Load_Lock_GenCompleted(Me, New lsd__Load_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Load operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Lock_Serv", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Blocks for the round trip, then reads both outputs.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            ' Overwrites the caller's sBox.
            sBox = CType(results(1),String)
            ' Returns the result string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' No user state is attached.
            Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Lazily made and reused.
            If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
            End If
            ' Returns before the server answers.
            Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
            ' No handler means the completion is dropped.
            If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the return value first and the refreshed payload second.
                RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Oth_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The three inputs are sent in parameter order.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' Returns only the result string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with a Nothing user state.
            Me.lsd__Save_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Cached delegate, created on first async use.
            If (Me.lsd__Save_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Save_Oth_BillingOperationCompleted
            End If
            ' Background call; the outcome comes back through the event.
            Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
            ' Discarded when the event has no handler.
            If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Check Error and Cancelled before reading Results.
                RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Load operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Oth_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Sends the current sBox before it is replaced.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' Stores the server's sBox in the caller's variable.
            sBox = CType(results(1),String)
            ' Returns the separate result string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' No user state is attached.
            Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Delegate created only once.
            If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
            End If
            ' Refreshed content arrives only through the event.
            Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
            ' With no handler the loaded data is dropped.
            If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the refreshed sBox from index 1 of Results.
                RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation whose action and operation name contain a double underscore; they must
        ''' match the service exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Oth__Disp", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The name passed to Invoke repeats the double underscore and has to equal this
            ' method's name.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id})
            ' Only the first output is read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as the user state.
            Me.lsd__Save_Oth__DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Cached completion delegate.
            If (Me.lsd__Save_Oth__DispOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__DispOperationCompleted = AddressOf Me.Onlsd__Save_Oth__DispOperationCompleted
            End If
            ' The same double-underscore name is used for the async request.
            Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
            ' Drops the completion when no handler is attached.
            If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the outcome to this operation's event.
                RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Load counterpart uses a single underscore in its name, unlike the matching Save
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Oth_Disp", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Sends the current sBox as input.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
            ' Replaces the caller's sBox with the returned one.
            sBox = CType(results(1),String)
            ' Returns the result string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' No user state is attached.
            Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Created on first use, then reused.
            If (Me.lsd__Load_Oth_DispOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_DispOperationCompleted = AddressOf Me.Onlsd__Load_Oth_DispOperationCompleted
            End If
            ' Non-blocking; the payload arrives via the event.
            Me.InvokeAsync("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_DispOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_DispOperationCompleted(ByVal arg As Object)
            ' Lost when no handler is attached.
            If (Not (Me.lsd__Load_Oth_DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Return value and payload are both in Results.
                RaiseEvent lsd__Load_Oth_DispCompleted(Me, New lsd__Load_Oth_DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation with a double underscore in its name, like the Disp Save above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Oth__Ship", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The operation name string must keep the double underscore.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
            ' Returns the result string only.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with no user state.
            Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Lazily created delegate.
            If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
            End If
            ' Starts the async request under the double-underscore name.
            Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
            ' No handler means no event.
            If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises this operation's Completed event with the raw outcome.
                RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Load counterpart, with a single underscore in its name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Oth_Ship", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Waits for the reply before reading outputs.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
            ' The caller's sBox receives the server's copy.
            sBox = CType(results(1),String)
            ' Returns the first output.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' No user state is attached.
            Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Delegate is made once.
            If (Me.lsd__Load_Oth_ShipOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_ShipOperationCompleted = AddressOf Me.Onlsd__Load_Oth_ShipOperationCompleted
            End If
            ' The caller's variable is not refreshed in the async form.
            Me.InvokeAsync("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_ShipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_ShipOperationCompleted(ByVal arg As Object)
            ' With no handler the loaded data is dropped.
            If (Not (Me.lsd__Load_Oth_ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The refreshed payload is at index 1 of Results.
                RaiseEvent lsd__Load_Oth_ShipCompleted(Me, New lsd__Load_Oth_ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Load operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Parts", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Sends the current sBox, code and location id.
            Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
            ' Writes the returned payload back into sBox.
            sBox = CType(results(1),String)
            ' Returns the separate result string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as the user state.
            Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Cached after first use.
            If (Me.lsd__Load_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Load_PartsOperationCompleted = AddressOf Me.Onlsd__Load_PartsOperationCompleted
            End If
            ' Background request; read the outcome in the event.
            Me.InvokeAsync("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_PartsOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_PartsOperationCompleted(ByVal arg As Object)
            ' The completion is discarded when nobody listens.
            If (Not (Me.lsd__Load_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find both outputs in Results.
                RaiseEvent lsd__Load_PartsCompleted(Me, New lsd__Load_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Save operation under its own action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Parts", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same three inputs as every other operation.
            Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
            ' Returns only results(0).
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' No user state is attached.
            Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The delegate is created on first async use.
            If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
            End If
            ' Returns immediately.
            Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
            ' No handler, no event.
            If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through as received.
                RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Exposes the base cancellation unchanged. It stops a pending async call started with this
        ''' userState, and that call's Completed event then reports Cancelled instead of results.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as a local development host for the credential rules
        ''' above. It returns True only for the host name localhost on a port of 1024 or more.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty count as not local, so an unset endpoint never switches
            ' credentials.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri needs an absolute address. A relative or malformed string throws
            ' UriFormatException here, and that exception then comes out of the constructor or the
            ' Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Any other host, or localhost on a port below 1024, is treated as remote.
            Return false
        End Function
    End Class
    
End Namespace
