' Wraps a set of remote SOAP operations as methods on a partial web-service client class: quote
' and notes updates, scheduled data, server time, make and model lists, a login check, and a group
' of pricing operations. Most operations follow one pattern. A synchronous function calls the base
' Invoke with the operation name and an argument array, then casts element 0 of the returned
' array. Async overloads lazily create a shared callback delegate field and hand it to
' InvokeAsync. A private On…Completed handler then wraps the completion data in an
' operation-specific args object and raises the matching event. The delegate fields, events and
' args classes are declared elsewhere in the partial class, and async results reach callers only
' through those events.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.alsaVan.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The userState value is passed through untouched and returned with the completion, so a
        ''' caller can tell apart several in-flight calls of the same operation. lID is a 64-bit
        ''' Long on the wire.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_QuoteAsync(ByVal sCode As String, ByVal sQuote As String, ByVal lID As Long, ByVal userState As Object)
            ' The callback delegate is created on the first async call and then reused. The
            ' Nothing check means later calls neither allocate a new delegate nor replace one
            ' already stored in the field.
            If (Me.pulsar_LS__Set_QuoteOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_QuoteOperationCompleted = AddressOf Me.Onpulsar_LS__Set_QuoteOperationCompleted
            End If
            ' Invoke and InvokeAsync look up this class's method with the given name to get its
            ' SOAP metadata. The string must therefore match an attributed method name exactly,
            ' and the array order must match that method's parameter order.
            Me.InvokeAsync("pulsar_LS__Set_Quote", New Object() {sCode, sQuote, lID}, Me.pulsar_LS__Set_QuoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each InvokeAsync call, whether it succeeded, failed or was cancelled. The
        ''' base class always passes an InvokeCompletedEventArgs as arg, which is why the cast below
        ''' is unconditional.
        ''' </summary>
        Private Sub Onpulsar_LS__Set_QuoteOperationCompleted(ByVal arg As Object)
            ' VB's hidden …Event backing field is Nothing while no handler is attached. In that
            ' case the completion, including any error it carries, is dropped without notice.
            If (Not (Me.pulsar_LS__Set_QuoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' An exception from the call arrives in invokeArgs.Error instead of being thrown
                ' here. Cancelled and UserState are forwarded unchanged alongside the raw results
                ' array.
                RaiseEvent pulsar_LS__Set_QuoteCompleted(Me, New pulsar_LS__Set_QuoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal style puts each parameter in a child element named after the VB
        ''' parameter, inside an element named after the operation. Renaming a parameter therefore
        ''' changes the element the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS__Set_Notes", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS__Set_Notes(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Blocks the calling thread until the response arrives. A SOAP fault or transport
            ' failure is raised as an exception here, so no return value is produced. oLoc is a
            ' Single and is serialized as a float.
            Dim results() As Object = Me.Invoke("pulsar_LS__Set_Notes", New Object() {oLoc, sCode})
            ' Element 0 of the results array is always the operation's return value. CType turns
            ' it into the declared String, and an unexpected type from deserialization would raise
            ' an InvalidCastException.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so completions started through this overload cannot be told
        ''' apart from each other by their state.
        ''' </summary>
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS__Set_NotesAsync(oLoc, sCode, Nothing)
        End Sub
        
        Public Overloads Sub pulsar_LS__Set_NotesAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS__Set_NotesOperationCompleted Is Nothing) Then
                Me.pulsar_LS__Set_NotesOperationCompleted = AddressOf Me.Onpulsar_LS__Set_NotesOperationCompleted
            End If
            ' Uses the same operation name and argument order as the synchronous
            ' pulsar_LS__Set_Notes, so both paths send the same request shape.
            Me.InvokeAsync("pulsar_LS__Set_Notes", New Object() {oLoc, sCode}, Me.pulsar_LS__Set_NotesOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_LS__Set_NotesOperationCompleted(ByVal arg As Object)
            ' Handlers must be attached before this runs, and therefore before the request
            ' finishes. A handler attached later will not see the result.
            If (Not (Me.pulsar_LS__Set_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_LS__Set_NotesCompleted(Me, New pulsar_LS__Set_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation's name has a single underscore after LS, unlike the Set operations above.
        ''' The action string, the method name and the Invoke string all have to agree on it
        ''' exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/pulsar_LS_Scheduled_Get", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_LS_Scheduled_Get(ByVal oLoc As Single, ByVal sCode As String) As String
            ' Sends the same oLoc and sCode pair as pulsar_LS__Set_Notes, but to a different
            ' operation.
            Dim results() As Object = Me.Invoke("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String)
            Me.pulsar_LS_Scheduled_GetAsync(oLoc, sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState overload holds all of the async logic, and the two-argument overload only
        ''' forwards to it with Nothing.
        ''' </summary>
        Public Overloads Sub pulsar_LS_Scheduled_GetAsync(ByVal oLoc As Single, ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_LS_Scheduled_GetOperationCompleted Is Nothing) Then
                Me.pulsar_LS_Scheduled_GetOperationCompleted = AddressOf Me.Onpulsar_LS_Scheduled_GetOperationCompleted
            End If
            Me.InvokeAsync("pulsar_LS_Scheduled_Get", New Object() {oLoc, sCode}, Me.pulsar_LS_Scheduled_GetOperationCompleted, userState)
        End Sub
        
        Private Sub Onpulsar_LS_Scheduled_GetOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_LS_Scheduled_GetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The pulsar_LS_Scheduled_GetCompletedEventArgs instance holds the untyped results
                ' array, in which the string result sits at index 0.
                RaiseEvent pulsar_LS_Scheduled_GetCompleted(Me, New pulsar_LS_Scheduled_GetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_ServerTime", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_ServerTime() As Date
            ' New Object(-1) {} has an upper bound of -1 and so gives a zero-length array. The
            ' wrapped request element is therefore sent with no child parameters.
            Dim results() As Object = Me.Invoke("misc_ServerTime", New Object(-1) {})
            ' The response value is deserialized as a date-time and unboxed to Date by CType. Any
            ' time-zone treatment is left to the XML serializer.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub misc_ServerTimeAsync()
            Me.misc_ServerTimeAsync(Nothing)
        End Sub
        
        Public Overloads Sub misc_ServerTimeAsync(ByVal userState As Object)
            If (Me.misc_ServerTimeOperationCompleted Is Nothing) Then
                Me.misc_ServerTimeOperationCompleted = AddressOf Me.Onmisc_ServerTimeOperationCompleted
            End If
            ' Uses the same empty argument array as the synchronous call, because the operation
            ' takes no parameters.
            Me.InvokeAsync("misc_ServerTime", New Object(-1) {}, Me.misc_ServerTimeOperationCompleted, userState)
        End Sub
        
        Private Sub Onmisc_ServerTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_ServerTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_ServerTimeCompleted(Me, New misc_ServerTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes sCode and sCodeID as its first two arguments. Every misc_ and times_ operation
        ''' that has parameters starts with the same pair, except times_Version.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_Models_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Models_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            Dim results() As Object = Me.Invoke("misc_Models_Load", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.misc_Models_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub misc_Models_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.misc_Models_LoadOperationCompleted Is Nothing) Then
                Me.misc_Models_LoadOperationCompleted = AddressOf Me.Onmisc_Models_LoadOperationCompleted
            End If
            ' The argument order sCode, sCodeID matches the synchronous misc_Models_Load exactly.
            ' Swapping the two would reach the server with the values transposed, and no error
            ' would be raised here.
            Me.InvokeAsync("misc_Models_Load", New Object() {sCode, sCodeID}, Me.misc_Models_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmisc_Models_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Models_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_Models_LoadCompleted(Me, New misc_Models_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/misc_Makes_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function misc_Makes_Load(ByVal sCode As String, ByVal sCodeID As String) As String
            ' Identical in shape to misc_Models_Load, and only the operation name differs. The
            ' return value is a single string at index 0.
            Dim results() As Object = Me.Invoke("misc_Makes_Load", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.misc_Makes_LoadAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub misc_Makes_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.misc_Makes_LoadOperationCompleted Is Nothing) Then
                Me.misc_Makes_LoadOperationCompleted = AddressOf Me.Onmisc_Makes_LoadOperationCompleted
            End If
            ' Reuses the lazily created misc_Makes_LoadOperationCompleted delegate, so concurrent
            ' misc_Makes_Load calls share one handler and are told apart only by userState.
            Me.InvokeAsync("misc_Makes_Load", New Object() {sCode, sCodeID}, Me.misc_Makes_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmisc_Makes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.misc_Makes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent misc_Makes_LoadCompleted(Me, New misc_Makes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Login_Check", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login_Check(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByRef sName As String) As String
            ' Passing sName inside the argument array sends its current value. The array holds a
            ' copy of the reference, so assigning within the array would not change the caller's
            ' variable.
            Dim results() As Object = Me.Invoke("Login_Check", New Object() {sUser, sPassword, Local_Code, sName})
            ' Invoke returns the return value first, followed by each ByRef value in declaration
            ' order. For example, a response holding result "A" and name "B" yields {"A", "B"}, so
            ' sName becomes "B" and "A" is returned.
            sName = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async overloads take sName ByVal, so the call cannot write the returned name back
        ''' into the caller's variable.
        ''' </summary>
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String)
            Me.Login_CheckAsync(sUser, sPassword, Local_Code, sName, Nothing)
        End Sub
        
        Public Overloads Sub Login_CheckAsync(ByVal sUser As String, ByVal sPassword As String, ByVal Local_Code As String, ByVal sName As String, ByVal userState As Object)
            If (Me.Login_CheckOperationCompleted Is Nothing) Then
                Me.Login_CheckOperationCompleted = AddressOf Me.OnLogin_CheckOperationCompleted
            End If
            ' The value of sName is still sent in position four, matching the synchronous request,
            ' even though the reply cannot be written back through this parameter.
            Me.InvokeAsync("Login_Check", New Object() {sUser, sPassword, Local_Code, sName}, Me.Login_CheckOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin_CheckOperationCompleted(ByVal arg As Object)
            If (Not (Me.Login_CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Login_CheckCompletedEventArgs receives the full results array, so it holds both
                ' the return value at index 0 and the returned name at index 1.
                RaiseEvent Login_CheckCompleted(Me, New Login_CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Version", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Version(ByVal iVer As Integer) As Boolean
            Dim results() As Object = Me.Invoke("times_Version", New Object() {iVer})
            ' CType unboxes the deserialized Boolean. A failed call never reaches this line,
            ' because Invoke throws first.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer)
            Me.times_VersionAsync(iVer, Nothing)
        End Sub
        
        Public Overloads Sub times_VersionAsync(ByVal iVer As Integer, ByVal userState As Object)
            If (Me.times_VersionOperationCompleted Is Nothing) Then
                Me.times_VersionOperationCompleted = AddressOf Me.Ontimes_VersionOperationCompleted
            End If
            Me.InvokeAsync("times_Version", New Object() {iVer}, Me.times_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_VersionCompleted(Me, New times_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Username", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Username(ByVal sCode As String, ByVal sCodeID As String) As String
            Dim results() As Object = Me.Invoke("times_Username", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_UsernameAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_UsernameAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_UsernameOperationCompleted Is Nothing) Then
                Me.times_UsernameOperationCompleted = AddressOf Me.Ontimes_UsernameOperationCompleted
            End If
            ' Reuses the cached times_UsernameOperationCompleted delegate, so every times_Username
            ' completion goes through the one handler defined below.
            Me.InvokeAsync("times_Username", New Object() {sCode, sCodeID}, Me.times_UsernameOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_UsernameOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_UsernameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_UsernameCompleted(Me, New times_UsernameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Password", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Password(ByVal sCode As String, ByVal sCodeID As String) As String
            Dim results() As Object = Me.Invoke("times_Password", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_PasswordAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_PasswordAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_PasswordOperationCompleted Is Nothing) Then
                Me.times_PasswordOperationCompleted = AddressOf Me.Ontimes_PasswordOperationCompleted
            End If
            Me.InvokeAsync("times_Password", New Object() {sCode, sCodeID}, Me.times_PasswordOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_PasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_PasswordCompleted(Me, New times_PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Headers", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Headers(ByVal sCode As String, ByVal sCodeID As String) As String
            Dim results() As Object = Me.Invoke("times_Pricing_Headers", New Object() {sCode, sCodeID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String)
            Me.times_Pricing_HeadersAsync(sCode, sCodeID, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_HeadersAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal userState As Object)
            If (Me.times_Pricing_HeadersOperationCompleted Is Nothing) Then
                Me.times_Pricing_HeadersOperationCompleted = AddressOf Me.Ontimes_Pricing_HeadersOperationCompleted
            End If
            Me.InvokeAsync("times_Pricing_Headers", New Object() {sCode, sCodeID}, Me.times_Pricing_HeadersOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_HeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_HeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_HeadersCompleted(Me, New times_Pricing_HeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Load(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String) As String
            Dim results() As Object = Me.Invoke("times_Pricing_Load", New Object() {sCode, sCodeID, sNum})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String)
            Me.times_Pricing_LoadAsync(sCode, sCodeID, sNum, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_LoadAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sNum As String, ByVal userState As Object)
            If (Me.times_Pricing_LoadOperationCompleted Is Nothing) Then
                Me.times_Pricing_LoadOperationCompleted = AddressOf Me.Ontimes_Pricing_LoadOperationCompleted
            End If
            ' The three-element array order here must match both the synchronous
            ' times_Pricing_Load and the parameter order the server expects.
            Me.InvokeAsync("times_Pricing_Load", New Object() {sCode, sCodeID, sNum}, Me.times_Pricing_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_LoadCompleted(Me, New times_Pricing_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Add", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Add(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Long
            Dim results() As Object = Me.Invoke("times_Pricing_Add", New Object() {sCode, sCodeID, sData})
            ' CType unboxes the deserialized Long. For example, a response value of 42 arrives as
            ' a boxed Long and is returned as 42.
            Return CType(results(0),Long)
        End Function
        
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Pricing_AddAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async path returns the same Long only inside times_Pricing_AddCompletedEventArgs,
        ''' where it sits at index 0 of the results.
        ''' </summary>
        Public Overloads Sub times_Pricing_AddAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Pricing_AddOperationCompleted Is Nothing) Then
                Me.times_Pricing_AddOperationCompleted = AddressOf Me.Ontimes_Pricing_AddOperationCompleted
            End If
            Me.InvokeAsync("times_Pricing_Add", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_AddCompleted(Me, New times_Pricing_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Update(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String) As Boolean
            Dim results() As Object = Me.Invoke("times_Pricing_Update", New Object() {sCode, sCodeID, sData})
            ' The Boolean comes from the response. A transport failure or SOAP fault never yields
            ' False here, because Invoke throws an exception instead.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String)
            Me.times_Pricing_UpdateAsync(sCode, sCodeID, sData, Nothing)
        End Sub
        
        Public Overloads Sub times_Pricing_UpdateAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal sData As String, ByVal userState As Object)
            If (Me.times_Pricing_UpdateOperationCompleted Is Nothing) Then
                Me.times_Pricing_UpdateOperationCompleted = AddressOf Me.Ontimes_Pricing_UpdateOperationCompleted
            End If
            Me.InvokeAsync("times_Pricing_Update", New Object() {sCode, sCodeID, sData}, Me.times_Pricing_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Ontimes_Pricing_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.times_Pricing_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent times_Pricing_UpdateCompleted(Me, New times_Pricing_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/times_Pricing_Delete", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function times_Pricing_Delete(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long) As Boolean
            ' lID is boxed as a Long in the array, which keeps it serialized as a 64-bit integer
            ' and not as an Integer.
            Dim results() As Object = Me.Invoke("times_Pricing_Delete", New Object() {sCode, sCodeID, lID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long)
            Me.times_Pricing_DeleteAsync(sCode, sCodeID, lID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other async overloads, this one returns at once. The outcome is delivered later
        ''' through the times_Pricing_DeleteOperationCompleted callback field.
        ''' </summary>
        Public Overloads Sub times_Pricing_DeleteAsync(ByVal sCode As String, ByVal sCodeID As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.times_Pricing_DeleteOperationCompleted Is Nothing) Then
                Me.times_Pricing_DeleteOperationCompleted = AddressOf Me.Ontimes_Pricing_DeleteOperationCompleted
            End If
            ' The delegate passed here is the field that was just set when it had been Nothing.
            ' The delegate and the operation name must both refer to times_Pricing_Delete for the
            ' completion to reach the right handler.
            Me.InvokeAsync("times_Pricing_Delete", New Object() {sCode, sCodeID, lID}, Me.times_Pricing_DeleteOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
