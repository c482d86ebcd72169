' Wraps a SOAP web service in a client that sends three calls, an activation-code load, an update
' and an insert, and each returns a Long. Every call has a blocking form built on Invoke and a
' non-blocking form built on InvokeAsync. The non-blocking form completes through a private
' callback that raises a matching event carrying one of the typed result classes below. The
' constructor reads the service address from application settings. A flag shared by the Url and
' UseDefaultCredentials properties decides whether default credentials survive a change of
' address.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.Connect
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://profiles.example/services/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks, one per operation, stay Nothing until the first Async call of that
        ''' operation creates them; later calls reuse them.
        ''' </summary>
        Private User_Profiles__Activation_Code__LoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private User_Profiles__UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private User_Profiles__InsertOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the starting address is not
        ''' local; while it is False, moving Url from a local address to a non-local one turns
        ''' default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter below; if the base URL is Nothing or empty
            ' at this point, the local check in that setter returns False, so credentials are left
            ' alone here.
            Me.Url = My.MySettings.Default.TPop_com_Connect_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the shadowed property also sets the flag to True, so the next line must
                ' come after it to put the flag back to False; in the other order a local service
                ' would look as if the caller had chosen the credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address counts as an explicit choice, so later Url changes
                ' never switch credentials off.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This uses Shadows, not Overrides, so code that holds this object as
        ''' SoapHttpClientProtocol reaches the base Url and skips the credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' For example, moving from localhost on port 8080 to a remote host, with no
                ' explicit credential choice, clears UseDefaultCredentials; moving from one local
                ' address to another, or any change after the caller set credentials, leaves them
                ' as they are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even False, counts as explicit and stops the Url setter from
                ' changing the value later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event User_Profiles__Activation_Code__LoadCompleted As User_Profiles__Activation_Code__LoadCompletedEventHandler
        
        Public Event User_Profiles__UpdateCompleted As User_Profiles__UpdateCompletedEventHandler
        
        Public Event User_Profiles__InsertCompleted As User_Profiles__InsertCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://profiles.example/services/User_Profiles__Activation_Code__L"& _ 
            "oad", RequestNamespace:="http://profiles.example/services/", ResponseNamespace:="http://profiles.example/services/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function User_Profiles__Activation_Code__Load(ByVal sCode As String, ByVal lID As Long, ByVal Pulsar_ID As String) As Long
            ' The operation name and the argument order must match the service's wrapped request;
            ' the first element of the reply is the Long return value, and a SOAP fault comes back
            ' as an exception thrown by Invoke.
            Dim results() As Object = Me.Invoke("User_Profiles__Activation_Code__Load", New Object() {sCode, lID, Pulsar_ID})
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub User_Profiles__Activation_Code__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal Pulsar_ID As String)
            ' Shorthand with no userState; the completion event then carries Nothing as its
            ' UserState.
            Me.User_Profiles__Activation_Code__LoadAsync(sCode, lID, Pulsar_ID, Nothing)
        End Sub
        
        Public Overloads Sub User_Profiles__Activation_Code__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal Pulsar_ID As String, ByVal userState As Object)
            ' The delegate is built once and cached in the field, so repeated calls share one
            ' callback.
            If (Me.User_Profiles__Activation_Code__LoadOperationCompleted Is Nothing) Then
                Me.User_Profiles__Activation_Code__LoadOperationCompleted = AddressOf Me.OnUser_Profiles__Activation_Code__LoadOperationCompleted
            End If
            ' Returns at once; the base class later calls the cached callback with an
            ' InvokeCompletedEventArgs that holds the results, the error, the cancel flag and the
            ' userState.
            Me.InvokeAsync("User_Profiles__Activation_Code__Load", New Object() {sCode, lID, Pulsar_ID}, Me.User_Profiles__Activation_Code__LoadOperationCompleted,  _
                    userState)
        End Sub
        
        Private Sub OnUser_Profiles__Activation_Code__LoadOperationCompleted(ByVal arg As Object)
            ' Reads the event's implicit backing field; with no handler attached, the outcome,
            ' including any error, is dropped.
            If (Not (Me.User_Profiles__Activation_Code__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results; an error is thrown only when a handler reads Result.
                RaiseEvent User_Profiles__Activation_Code__LoadCompleted(Me, New User_Profiles__Activation_Code__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://profiles.example/services/User_Profiles__Update", RequestNamespace:="http://profiles.example/services/", ResponseNamespace:="http://profiles.example/services/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function User_Profiles__Update(ByVal sCode As String, ByVal Act_ID As Long) As Long
            Dim results() As Object = Me.Invoke("User_Profiles__Update", New Object() {sCode, Act_ID})
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub User_Profiles__UpdateAsync(ByVal sCode As String, ByVal Act_ID As Long)
            Me.User_Profiles__UpdateAsync(sCode, Act_ID, Nothing)
        End Sub
        
        Public Overloads Sub User_Profiles__UpdateAsync(ByVal sCode As String, ByVal Act_ID As Long, ByVal userState As Object)
            If (Me.User_Profiles__UpdateOperationCompleted Is Nothing) Then
                Me.User_Profiles__UpdateOperationCompleted = AddressOf Me.OnUser_Profiles__UpdateOperationCompleted
            End If
            Me.InvokeAsync("User_Profiles__Update", New Object() {sCode, Act_ID}, Me.User_Profiles__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnUser_Profiles__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_Profiles__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent User_Profiles__UpdateCompleted(Me, New User_Profiles__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' bData travels as base64 text inside its XML element; the Long reply comes back the same
        ''' way as for the other two calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://profiles.example/services/User_Profiles__Insert", RequestNamespace:="http://profiles.example/services/", ResponseNamespace:="http://profiles.example/services/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function User_Profiles__Insert(ByVal sCode As String,  _
                    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Long
            Dim results() As Object = Me.Invoke("User_Profiles__Insert", New Object() {sCode, bData})
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub User_Profiles__InsertAsync(ByVal sCode As String, ByVal bData() As Byte)
            Me.User_Profiles__InsertAsync(sCode, bData, Nothing)
        End Sub
        
        Public Overloads Sub User_Profiles__InsertAsync(ByVal sCode As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.User_Profiles__InsertOperationCompleted Is Nothing) Then
                Me.User_Profiles__InsertOperationCompleted = AddressOf Me.OnUser_Profiles__InsertOperationCompleted
            End If
            Me.InvokeAsync("User_Profiles__Insert", New Object() {sCode, bData}, Me.User_Profiles__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnUser_Profiles__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.User_Profiles__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent User_Profiles__InsertCompleted(Me, New User_Profiles__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only passes the call on to the base class; pass the userState object given to an Async
        ''' call to cancel that call, which then completes with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as a local service only when its host is literally localhost, ignoring
        ''' case, and its port is 1024 or higher; Nothing or an empty string gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes the Uri constructor throw, so a malformed
            ' address fails here.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class User_Profiles__Activation_Code__LoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The reply array from the completed call; it is read only after the error check in
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                ' Throws if the call failed or was cancelled, so a failed call never reaches the
                ' cast below; handlers should check Error or Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the class above, for the Long result of the update call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class User_Profiles__UpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape again, for the Long result of the insert call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class User_Profiles__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Long
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
End Namespace
