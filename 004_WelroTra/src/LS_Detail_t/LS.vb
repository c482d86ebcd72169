Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LS_Detail_t
    
    ''' <summary>
    ''' Client for the LSSoap binding; every call goes through SoapHttpClientProtocol, and
    ''' DebuggerStepThrough makes the debugger step over these members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LSSoap", [Namespace]:="http://services.example/pserv/")>  _
    Public Class LS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion callback per operation, filled in lazily by the matching Async method.
        ''' </summary>
        Private lsd__Save_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field is set on the first call of lsd__Load_Company_InfoAsync and kept for the life
        ''' of the instance. An instance used only through the synchronous methods leaves this
        ''' field, and the other twenty-one callback fields, as Nothing.
        ''' </summary>
        Private lsd__Load_Company_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field is filled the first time lsd__Save_Comp_OthAsync runs. From then on it holds
        ''' a delegate to Onlsd__Save_Comp_OthOperationCompleted, which is the only method that
        ''' raises lsd__Save_Comp_OthCompleted.
        ''' </summary>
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
        
        ''' <summary>
        ''' The double underscore before Disp is part of the operation name lsd__Save_Oth__Disp.
        ''' That name is also the string given to Invoke and InvokeAsync and the end of the SOAP
        ''' action. The matching load, lsd__Load_Oth_Disp, has a single underscore, so neither name
        ''' can be derived from the other when editing.
        ''' </summary>
        Private lsd__Save_Oth__DispOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_DispOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field follows the same double-underscore pattern as the Disp save field:
        ''' lsd__Save_Oth__Ship pairs with lsd__Load_Oth_Ship.
        ''' </summary>
        Private lsd__Save_Oth__ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_Oth_ShipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lsd__Load_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last callback field. Each of the 22 operations has one field here, one
        ''' event, one private completion handler and a pair of Async overloads, all tied together
        ''' by the same operation name.
        ''' </summary>
        Private lsd__Save_PartsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a localhost
        ''' address. A non-local starting URL, or any assignment through UseDefaultCredentials,
        ''' makes it True for good.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint comes from the application settings entry TPop_LS_Detail_t_LS and is read
        ''' once, here. Changing that setting later does not move a client that already exists; its
        ''' address then changes only through Url.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowing Url setter is harmless here: the base Url is still
            ' empty, so the setter's first test is False and leaves credentials alone.
            Me.Url = My.MySettings.Default.TPop_LS_Detail_t_LS
            ' A localhost address on port 1024 or above gets the current Windows identity sent
            ' automatically. The flag stays False so that pointing Url elsewhere later takes those
            ' credentials away again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowing UseDefaultCredentials property. Its
                ' setter also raises useDefaultCredentialsSetExplicitly to True as a side effect.
                Me.UseDefaultCredentials = true
                ' This line must come after the assignment above, because it undoes the flag that
                ' setter just raised. If the two lines were swapped, or this one removed, the flag
                ' would stay True. A later move of Url away from localhost would then keep sending
                ' the Windows identity.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other starting address the choice counts as already made, so later Url
                ' changes never touch credentials and UseDefaultCredentials keeps the base
                ' default.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Url is declared Shadows, not Overrides, so the credential handling in this setter runs
        ''' only when Url is set through a reference typed as LS. Code that holds the client as
        ''' SoapHttpClientProtocol or another base type writes the base Url directly and skips it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter adds nothing to the base value, so reading Url through LS or through
                ' a base-typed reference gives the same address.
                Return MyBase.Url
            End Get
            Set
                ' The old address is read from MyBase.Url before it is replaced. Assigning first
                ' would compare the new address with itself. Default credentials are switched off
                ' only when moving from a localhost address on port 1024 or above to any other
                ' address, and only if no caller has set UseDefaultCredentials through this class.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' AndAlso stops at the first False test, so the new value is parsed only when the
                ' old address is local and the flag is False. Only in that case can a malformed
                ' value throw UriFormatException, and it does so before the base Url changes. In
                ' every other case the value reaches the base without being parsed here.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This property is also Shadows. Setting UseDefaultCredentials through a base-typed
        ''' reference changes the credential setting but leaves the flag False, so a later Url
        ''' change made through LS can still switch credentials off.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Every assignment through LS, including the one in the constructor, writes the
                ' base value and then raises the flag, in that order.
                MyBase.UseDefaultCredentials = value
                ' After this, no Url change overrides the caller's choice, even if the value
                ' assigned equals the current one.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event is raised only for calls started through the matching Async method.
        ''' Synchronous calls never raise it.
        ''' </summary>
        Public Event lsd__Save_Company_InfoCompleted As lsd__Save_Company_InfoCompletedEventHandler
        
        ''' <summary>
        ''' Handlers get this LS instance as sender and an lsd__Load_Company_InfoCompletedEventArgs.
        ''' That object is built from the completed call's Results, Error, Cancelled and UserState,
        ''' in that argument order.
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
        
        ''' <summary>
        ''' This is the last event. Its args are built the same way, from the same four values of
        ''' the completed call.
        ''' </summary>
        Public Event lsd__Save_PartsCompleted As lsd__Save_PartsCompletedEventHandler
        
        ''' <summary>
        ''' Literal use with Wrapped style puts one element named after the operation in the request
        ''' body, with sBox, sCode and Loc_Id as child elements under exactly those names. Renaming
        ''' a parameter changes what the service receives. The first string is sent as the
        ''' SOATorbeRia header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Company_Info", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Company_Info(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Loc_Id travels as a Single, which holds whole numbers exactly only up to 16,777,216.
            ' An id of 16,777,217 would be sent as 16,777,216. Invoke looks up this method's
            ' metadata by the name string, so the string must stay equal to the method name, and
            ' the array order must follow the parameter list.
            Dim results() As Object = Me.Invoke("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' results(0) is the operation's single return value. A nil return element comes back
            ' as Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. A handler therefore sees Nothing in UserState
        ''' and cannot tell this call from any other started through this overload.
        ''' </summary>
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused by every later call of
            ' this operation on this instance.
            If (Me.lsd__Save_Company_InfoOperationCompleted Is Nothing) Then
                ' The Is Nothing test and this assignment are not synchronized. If two threads
                ' start the first call at once, each may store its own delegate. Both delegates
                ' target the same handler, so it makes no difference which one survives.
                Me.lsd__Save_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Save_Company_InfoOperationCompleted
            End If
            ' Returns at once. The reply arrives through
            ' Onlsd__Save_Company_InfoOperationCompleted on the synchronization context current at
            ' this point, which on a Windows Forms UI thread is that thread. A userState still
            ' held by a pending call is rejected, so overlapping calls need distinct values.
            Me.InvokeAsync("lsd__Save_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Company_InfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler runs once per call started through lsd__Save_Company_InfoAsync, and arg is
        ''' the InvokeCompletedEventArgs that InvokeAsync produced.
        ''' lsd__Save_Company_InfoCompletedEvent is the backing field VB generates for the event,
        ''' and it is Nothing while no handler is attached.
        ''' </summary>
        Private Sub Onlsd__Save_Company_InfoOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply is discarded, including any error or
            ' cancellation.
            If (Not (Me.lsd__Save_Company_InfoCompletedEvent) Is Nothing) Then
                ' Results holds the same array the synchronous call would return, and Error
                ' carries what Invoke would have thrown.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no handlers attached, RaiseEvent alone would do nothing; the test above
                ' only spares the cast and the allocation of the event args in that case. Handlers
                ' run in the order they were attached, and an exception thrown by one stops the
                ' ones after it from running.
                RaiseEvent lsd__Save_Company_InfoCompleted(Me, New lsd__Save_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No ResponseElementName is given, so the reply is read from an element named
        ''' lsd__Load_Company_InfoResponse. Inside it, the return value is expected as
        ''' lsd__Load_Company_InfoResult and the updated text as sBox, both in the response
        ''' namespace set here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Company_Info", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Info(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Being ByRef does not keep sBox out of the request. The caller's current value is
            ' sent as the first child element, so a load both sends and receives sBox.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id})
            ' For a load, results(0) is the return value and results(1) is the sBox sent back by
            ' the service. The caller's variable is overwritten only after Invoke returns, so a
            ' call that throws leaves it as it was.
            sBox = CType(results(1),String)
            ' When the argument given for sBox is a property rather than a variable, VB writes the
            ' new value back through that property's setter once this function returns.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_InfoAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async overloads take sBox by value, so the caller's variable is never updated. The
        ''' returned sBox is available only in the results handed to the completed event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_InfoAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Company_InfoOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_InfoOperationCompleted = AddressOf Me.Onlsd__Load_Company_InfoOperationCompleted
            End If
            ' The request is built from the same three values, in the same order, as the
            ' synchronous lsd__Load_Company_Info sends them, so the service receives the same
            ' message either way. Only the path of the reply differs.
            Me.InvokeAsync("lsd__Load_Company_Info", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Company_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_InfoCompletedEvent) Is Nothing) Then
                ' For this operation, invokeArgs.Results holds the return value at index 0 and the
                ' returned sBox at index 1. These are the same positions the synchronous method
                ' reads them from.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This handler is private and is reached only through the cached delegate.
                ' lsd__Load_Company_InfoCompleted therefore fires only for replies to
                ' lsd__Load_Company_InfoAsync, even when calls of several operations overlap on
                ' this instance.
                RaiseEvent lsd__Load_Company_InfoCompleted(Me, New lsd__Load_Company_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string, the string passed to Invoke and the method name are three copies of
        ''' lsd__Save_Comp_Oth. Invoke finds this attribute by looking the method up by that string.
        ''' If the method is renamed without changing the string, every call of it fails.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Comp_Oth", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Comp_Oth(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Same contract as lsd__Save_Company_Info: sBox goes out by value and only the
            ' returned string comes back.
            Dim results() As Object = Me.Invoke("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id})
            ' An empty reply element comes back as an empty string, while a nil or missing one
            ' comes back as Nothing. A caller testing the result has to handle both.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Comp_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState enters through this four-argument form. The object given here comes back as
        ''' UserState in the completed event, and it is also the key that CancelAsync takes to stop
        ''' this call.
        ''' </summary>
        Public Overloads Sub lsd__Save_Comp_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Comp_OthOperationCompleted Is Nothing) Then
                Me.lsd__Save_Comp_OthOperationCompleted = AddressOf Me.Onlsd__Save_Comp_OthOperationCompleted
            End If
            ' Only the request is started here, so nothing of the reply is known when this
            ' returns. The first place where the result or a failure can be seen is the completed
            ' event.
            Me.InvokeAsync("lsd__Save_Comp_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Comp_OthOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Comp_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Comp_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Comp_OthCompleted(Me, New lsd__Save_Comp_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No response element name or return element name is set, so the defaults apply: the
        ''' string is read from lsd__Save_MSA_ZipResult inside lsd__Save_MSA_ZipResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_MSA_Zip", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_MSA_Zip(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: only results(0) is read, so anything else in the reply is ignored.
            Dim results() As Object = Me.Invoke("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_MSA_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_MSA_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_MSA_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Save_MSA_ZipOperationCompleted = AddressOf Me.Onlsd__Save_MSA_ZipOperationCompleted
            End If
            ' Loc_Id is a Single here too, and VB widens Integer and Long to Single without a
            ' cast. A Long id of 20,000,001 goes out as 20,000,000. Between 16,777,216 and
            ' 33,554,432, Single values step by 2, and the tie rounds to the even significand.
            Me.InvokeAsync("lsd__Save_MSA_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_MSA_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_MSA_ZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_MSA_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_MSA_ZipCompleted(Me, New lsd__Save_MSA_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This load has the same shape as lsd__Load_Company_Info. The reply wrapper is
        ''' lsd__Load_Company_OthResponse, holding lsd__Load_Company_OthResult and then sBox.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Company_Oth", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Company_Oth(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' If the reply has no sBox element, results(1) is Nothing. The caller's sBox then
            ' becomes Nothing rather than keeping what it held before the call.
            Dim results() As Object = Me.Invoke("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id})
            ' results(1) is the sBox the service sends back. It replaces the caller's value only
            ' after a reply arrives without error.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Company_OthAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Company_OthAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Company_OthOperationCompleted Is Nothing) Then
                Me.lsd__Load_Company_OthOperationCompleted = AddressOf Me.Onlsd__Load_Company_OthOperationCompleted
            End If
            ' Each reply reaches Onlsd__Load_Company_OthOperationCompleted. When several loads
            ' overlap, UserState in the event args is the only value that matches a reply to the
            ' call that started it.
            Me.InvokeAsync("lsd__Load_Company_Oth", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Company_OthOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler receives replies for lsd__Load_Company_Oth only. The Results it passes on
        ''' hold the return value first and the returned sBox second.
        ''' </summary>
        Private Sub Onlsd__Load_Company_OthOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Company_OthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Company_OthCompleted(Me, New lsd__Load_Company_OthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_loc_Zip", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_loc_Zip(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The calling thread blocks here until the reply has been read or the request times
            ' out. The limit is the Timeout property inherited from the base, which is 100,000
            ' milliseconds unless changed.
            Dim results() As Object = Me.Invoke("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id})
            ' Return value and sBox come back in that order: results(0), then results(1).
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_loc_ZipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub lsd__Load_loc_ZipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_loc_ZipOperationCompleted Is Nothing) Then
                Me.lsd__Load_loc_ZipOperationCompleted = AddressOf Me.Onlsd__Load_loc_ZipOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_loc_Zip", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_loc_ZipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_loc_ZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_loc_ZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_loc_ZipCompleted(Me, New lsd__Load_loc_ZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Loc_Id is sent as an XML float value: 42 goes out as 42 and 42.5 as 42.5. A fractional
        ''' id is therefore not cut to a whole number before it reaches the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Loc_MSA", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_MSA(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: sBox is sent by value and never rewritten here.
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
        
        ''' <summary>
        ''' A save followed by this load on one instance runs as two separate requests. The only
        ''' state this class keeps is the callback delegates and the credentials flag, so nothing
        ''' carries from one call to the next.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Loc_MSA", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_MSA(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_MSA", New Object() {sBox, sCode, Loc_Id})
            ' sBox is overwritten from results(1) only once Invoke has returned.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Loc_MSAAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Loc_MSAAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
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
        
        ''' <summary>
        ''' sCode is passed by value in every operation of this class, and no operation reads it
        ''' back. Only sBox ever returns, and only for loads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Loc_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Loc_Add(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: only the returned string comes back to the caller.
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
            ' The event is raised once per completed call. Three calls started here produce three
            ' lsd__Save_Loc_AddCompleted events, each with its own Results and UserState.
            Me.InvokeAsync("lsd__Save_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Loc_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Loc_AddCompleted(Me, New lsd__Save_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Loc_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_Add(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' The code checks neither returned value. A caller whose variable held some text
            ' before the call gets it replaced by whatever sBox the service returns, even when the
            ' function result signals a problem.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            ' results(1) carries the sBox sent back by the service. If Invoke throws, the caller's
            ' value is left unchanged.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Load_Loc_AddOperationCompleted
            End If
            ' The three-argument overload above sends Nothing as userState. When several calls are
            ' outstanding, only calls made through this four-argument form can be matched to their
            ' replies.
            Me.InvokeAsync("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Loc_AddCompleted(Me, New lsd__Load_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped style means one request element per call, lsd__Save_Lock_Gen, and one reply
        ''' wrapper, lsd__Save_Lock_GenResponse. A reply under a different element name makes Invoke
        ''' throw rather than return.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Lock_Gen", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Gen(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: only results(0) is read from the reply.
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
            ' A SoapException or network error raised during this call is not thrown from
            ' InvokeAsync. It surfaces later as Error in the completed event's args.
            Me.InvokeAsync("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_GenOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Lock_GenCompleted(Me, New lsd__Save_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every save takes the same three inputs. The save operations differ only in the names
        ''' carried in this attribute, the Invoke string and the method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Lock_Serv", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Serv(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: sBox is sent by value and only the returned string comes back.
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
            Me.InvokeAsync("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Lock_ServCompleted(Me, New lsd__Save_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Lock_Gen", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Gen(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Invoke uses whatever Url and credentials the instance holds at this moment. A Url
            ' change made between two calls applies from the next call on.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            ' results(0) is the return value and results(1) is the updated sBox.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Lock_Serv", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Synchronous and asynchronous calls share the instance's Url, credentials and
            ' timeout. Only the Async form needs a handler attached for the reply to be seen at
            ' all.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            ' sBox is overwritten from results(1) only after a reply arrives.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Oth_Billing", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: only the returned string comes back to the caller.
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
            ' Near the top of Single's exact range, 16,777,215 and 16,777,216 go out unchanged.
            ' Both 16,777,219 and 16,777,221 are sent as 16,777,220, so two different ids reach
            ' the service as the same value.
            Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Oth_Billing", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Every load puts the caller's sBox in the request and overwrites it from the reply,
            ' so one variable serves as both input and output. Pass a copy if the original text
            ' has to survive the call.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' results(1) carries the sBox sent back by the service. If Invoke throws, the caller's
            ' value is left unchanged.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
            End If
            Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run on the synchronization context captured when the call started. On a
                ' thread with no such context they run on a thread-pool thread, so UI controls
                ' must not be touched from them directly.
                RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Oth__Disp", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: only results(0) is read; the action string and method name must stay in
            ' step.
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
            ' Each operation has its own delegate and event. A handler attached to
            ' lsd__Load_Oth_DispCompleted never sees replies to calls started here.
            Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Oth_Disp", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
            ' Return value and sBox come back in that order: results(0), then results(1).
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Oth__Ship", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Ship(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: the action string and method name must stay in step, and only results(0)
            ' is read.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id})
            ' A SOAP fault from the service reaches the caller as a SoapException thrown by
            ' Invoke. This method does not catch it, so a failed save throws instead of returning
            ' a string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_Oth__ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_Oth__ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__ShipOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__ShipOperationCompleted = AddressOf Me.Onlsd__Save_Oth__ShipOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Oth__Ship", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__ShipOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth__ShipOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__ShipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_Oth__ShipCompleted(Me, New lsd__Save_Oth__ShipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Oth_Ship", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Ship(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Loc_Id is already a Single when this line runs. Any rounding of the id happened when
            ' the caller's value was converted, before the request is built.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Ship", New Object() {sBox, sCode, Loc_Id})
            ' sBox is overwritten from results(1) only once Invoke has returned.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_Oth_ShipAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_Oth_ShipAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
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
        ''' lsd__Load_Parts is declared before lsd__Save_Parts, the reverse of the other pairs. The
        ''' order of members has no effect on the request, which is defined by the attribute and the
        ''' Invoke string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Load_Parts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Parts(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            Dim results() As Object = Me.Invoke("lsd__Load_Parts", New Object() {sBox, sCode, Loc_Id})
            ' results(1) carries the sBox sent back by the service. If Invoke throws, the caller's
            ' value is left unchanged.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Load_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Load_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' sBox is sent by value here. The sBox returned by the service reaches only the completed
        ''' event.
        ''' </summary>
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/lsd__Save_Parts", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Parts(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save call: only the returned string comes back to the caller.
            Dim results() As Object = Me.Invoke("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id})
            ' The returned string is handed back as it is, with no trimming, parsing or check for
            ' an error marker in this class. Every save and load leaves interpreting the string to
            ' the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            Me.lsd__Save_PartsAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        Public Overloads Sub lsd__Save_PartsAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_PartsOperationCompleted Is Nothing) Then
                Me.lsd__Save_PartsOperationCompleted = AddressOf Me.Onlsd__Save_PartsOperationCompleted
            End If
            Me.InvokeAsync("lsd__Save_Parts", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_PartsOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_PartsOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_PartsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lsd__Save_PartsCompleted(Me, New lsd__Save_PartsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base, which stops the pending call started with this same userState
        ''' object. That call's completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows adds nothing here. A call through a base-typed reference reaches the same
            ' base method, so both paths behave alike.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' The test looks only at the parsed URI's port and host. Scheme and path play no part, so
        ''' http and https addresses are judged alike.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing and String.Empty count as non-local rather than raising an error.
                Return false
            End If
            ' A relative or malformed address throws UriFormatException here. Only Nothing and
            ' String.Empty return early, and in the constructor that exception stops the client
            ' from being created.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
