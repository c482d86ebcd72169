' Client proxy for a SOAP web service, plus the types that carry its data and its asynchronous
' results. Service1 offers five remote operations. Each has a blocking method that calls Invoke,
' and an Async pair that calls InvokeAsync with a cached SendOrPostCallback. That callback wraps
' the InvokeCompletedEventArgs in an operation-specific CompletedEventArgs and raises the matching
' event. Each of those event-argument classes keeps the raw results array and checks for error or
' cancellation before casting an element. strucImages and strucFax are the XML-serialized records
' returned in arrays. The shadowed Url and UseDefaultCredentials properties share one flag that
' decides whether changing the URL may switch default credentials off.
Namespace evrivik
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class pulsar_SC_Scheduled_NewCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Deserialized response parts as handed over by the proxy; element 0 is the operation's return
    ''' value.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The exception, cancel flag and user state go to the base class so RaiseExceptionIfNecessary
    ''' and UserState can report them; the results array is stored as given, without a copy.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' AsyncCompletedEventArgs throws TargetInvocationException wrapping Error when the
            ' call failed, or InvalidOperationException when it was cancelled, so callers never
            ' read results from a failed or cancelled call.
            Me.RaiseExceptionIfNecessary()
            ' The element is converted with CType, so a Nothing element becomes False rather than
            ' throwing.
            Return CType(Me.results(0), Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class pulsar_SC_Scheduled_GetCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Same layout as above: element 0 carries the string result.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A Nothing element stays Nothing, so callers must allow for a null string.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class SC__Update_Scheduled_CallsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Element 0 holds the Boolean outcome of the update call.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Boolean)
        End Get
    End Property
End Class
End Namespace

Namespace Dormetix
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://dormetix.faxservice.example/services/misc/")> _
Public Class Service1
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Completion delegate for Grab_Faxes. It is built on the first async call and reused
    ''' afterwards, so repeated calls do not allocate new delegates.
    ''' </summary>
    Private Grab_FaxesOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for Grab_Faxesb, created the same lazy way.
    ''' </summary>
    Private Grab_FaxesbOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for Grab_Faxes__Range.
    ''' </summary>
    Private Grab_Faxes__RangeOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for Grab_Faxes__Length.
    ''' </summary>
    Private Grab_Faxes__LengthOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Cached completion delegate for blue_phone__GetData.
    ''' </summary>
    Private blue_phone__GetDataOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' True once credentials have been chosen deliberately. While it is False, the Url setter may
    ''' turn UseDefaultCredentials off again when the service moves away from localhost.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean

    '''<remarks/>
    Public Sub New()
        ' Initial endpoint comes from application settings; assigning it goes through the shadowed
        ' Url setter below.
        MyBase.New()
        Me.Url = Global.WelroTra.My.MySettings.Default.TPop_Dormetix_Service1
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' This goes through the shadowed property, which sets the flag to True, so the next
            ' line must reset it. Swapping the two lines would leave the flag True and stop later
            ' Url changes from undoing this default.
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' Remote endpoint: the flag is set so the Url setter never alters credentials for this
            ' instance.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub

    ''' <summary>
    ''' Hides the base Url so that switching endpoints can also adjust credentials.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Example: current Url is a localhost address on port 8080, the flag is False, and the
            ' new value names a remote host. The condition holds, so default credentials are
            ' dropped. If the new value is also localhost on a port of 1024 or higher, they are
            ' kept.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Written on MyBase directly so the change does not mark credentials as explicitly
                ' set.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property

    ''' <summary>
    ''' Hides the base property so that any caller assignment, True or False, records the choice as
    ''' explicit.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            MyBase.UseDefaultCredentials = value
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property

    '''<remarks/>
    Public Event Grab_FaxesCompleted As Grab_FaxesCompletedEventHandler

    '''<remarks/>
    Public Event Grab_FaxesbCompleted As Grab_FaxesbCompletedEventHandler

    '''<remarks/>
    Public Event Grab_Faxes__RangeCompleted As Grab_Faxes__RangeCompletedEventHandler

    '''<remarks/>
    Public Event Grab_Faxes__LengthCompleted As Grab_Faxes__LengthCompletedEventHandler

    '''<remarks/>
    Public Event blue_phone__GetDataCompleted As blue_phone__GetDataCompletedEventHandler

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.faxservice.example/services/misc/Grab_Faxes", RequestNamespace:="http://dormetix.faxservice.example/services/misc/", ResponseNamespace:="http://dormetix.faxservice.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Grab_Faxes(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date) As String
        ' Sends the request and blocks for the reply. The object array order must match the
        ' parameters of the remote method, and results(0) is its return value.
        Dim results() As Object = Me.Invoke("Grab_Faxes", New Object() {sCode, oStart, oEnd})
        Return CType(results(0), String)
    End Function

    '''<remarks/>
    Public Overloads Sub Grab_FaxesAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date)
        ' Convenience overload with no user state. With a Nothing state only one such call can be
        ' pending at a time, since the base class tracks calls by state.
        Me.Grab_FaxesAsync(sCode, oStart, oEnd, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub Grab_FaxesAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
        ' The delegate is created lazily and then reused for every later Grab_Faxes async call.
        If (Me.Grab_FaxesOperationCompleted Is Nothing) Then
            Me.Grab_FaxesOperationCompleted = AddressOf Me.OnGrab_FaxesOperationCompleted
        End If
        ' Returns at once. When the reply arrives, the base class posts the cached callback with
        ' an InvokeCompletedEventArgs that carries results, error, cancel flag and userState.
        Me.InvokeAsync("Grab_Faxes", New Object() {sCode, oStart, oEnd}, Me.Grab_FaxesOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs after an async Grab_Faxes finishes and turns the generic completion data into the typed
    ''' event.
    ''' </summary>
    Private Sub OnGrab_FaxesOperationCompleted(ByVal arg As Object)
        ' Grab_FaxesCompletedEvent is the backing delegate that Visual Basic generates for the
        ' event. It is Nothing when no handler is attached, and then the result is simply
        ' discarded.
        If (Not (Me.Grab_FaxesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Grab_FaxesCompleted(Me, New Grab_FaxesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.faxservice.example/services/misc/Grab_Faxesb", RequestNamespace:="http://dormetix.faxservice.example/services/misc/", ResponseNamespace:="http://dormetix.faxservice.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Grab_Faxesb(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByRef sGoodies As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucImages()
        ' sGoodies is sent as the fourth request value and comes back in the reply. results(0) is
        ' the image array and results(1) the updated sGoodies.
        Dim results() As Object = Me.Invoke("Grab_Faxesb", New Object() {sCode, oStart, oEnd, sGoodies})
        ' The ByRef argument is overwritten with the server's value before the images are
        ' returned, so the caller's variable changes even when no images come back.
        sGoodies = CType(results(1), String)
        ' Array items are declared non-nullable in the XML mapping, so each element is written as
        ' a plain item without a nil marker.
        Return CType(results(0), strucImages())
    End Function

    '''<remarks/>
    Public Overloads Sub Grab_FaxesbAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sGoodies As String)
        ' sGoodies is only an input here. The value the server sends back is read later from the
        ' event arguments' sGoodies property.
        Me.Grab_FaxesbAsync(sCode, oStart, oEnd, sGoodies, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub Grab_FaxesbAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sGoodies As String, ByVal userState As Object)
        If (Me.Grab_FaxesbOperationCompleted Is Nothing) Then
            Me.Grab_FaxesbOperationCompleted = AddressOf Me.OnGrab_FaxesbOperationCompleted
        End If
        ' Same four-value order as the blocking call, so the server receives sGoodies in both
        ' modes.
        Me.InvokeAsync("Grab_Faxesb", New Object() {sCode, oStart, oEnd, sGoodies}, Me.Grab_FaxesbOperationCompleted, userState)
    End Sub

    Private Sub OnGrab_FaxesbOperationCompleted(ByVal arg As Object)
        If (Not (Me.Grab_FaxesbCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event arguments expose both results(0) and results(1) from the reply.
            RaiseEvent Grab_FaxesbCompleted(Me, New Grab_FaxesbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.faxservice.example/services/misc/Grab_Faxes__Range", RequestNamespace:="http://dormetix.faxservice.example/services/misc/", ResponseNamespace:="http://dormetix.faxservice.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Grab_Faxes__Range(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucFax()
        ' Same three inputs as Grab_Faxes, but the reply is deserialized into strucFax records
        ' instead of a string.
        Dim results() As Object = Me.Invoke("Grab_Faxes__Range", New Object() {sCode, oStart, oEnd})
        Return CType(results(0), strucFax())
    End Function

    '''<remarks/>
    Public Overloads Sub Grab_Faxes__RangeAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date)
        Me.Grab_Faxes__RangeAsync(sCode, oStart, oEnd, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub Grab_Faxes__RangeAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
        If (Me.Grab_Faxes__RangeOperationCompleted Is Nothing) Then
            Me.Grab_Faxes__RangeOperationCompleted = AddressOf Me.OnGrab_Faxes__RangeOperationCompleted
        End If
        Me.InvokeAsync("Grab_Faxes__Range", New Object() {sCode, oStart, oEnd}, Me.Grab_Faxes__RangeOperationCompleted, userState)
    End Sub

    Private Sub OnGrab_Faxes__RangeOperationCompleted(ByVal arg As Object)
        If (Not (Me.Grab_Faxes__RangeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Grab_Faxes__RangeCompleted(Me, New Grab_Faxes__RangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.faxservice.example/services/misc/Grab_Faxes__Length", RequestNamespace:="http://dormetix.faxservice.example/services/misc/", ResponseNamespace:="http://dormetix.faxservice.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Grab_Faxes__Length(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal iLength As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucFax()
        ' iLength travels as the fourth request value, and the reply is deserialized into strucFax
        ' records.
        Dim results() As Object = Me.Invoke("Grab_Faxes__Length", New Object() {sCode, oStart, oEnd, iLength})
        Return CType(results(0), strucFax())
    End Function

    '''<remarks/>
    Public Overloads Sub Grab_Faxes__LengthAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal iLength As Integer)
        Me.Grab_Faxes__LengthAsync(sCode, oStart, oEnd, iLength, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub Grab_Faxes__LengthAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal iLength As Integer, ByVal userState As Object)
        If (Me.Grab_Faxes__LengthOperationCompleted Is Nothing) Then
            Me.Grab_Faxes__LengthOperationCompleted = AddressOf Me.OnGrab_Faxes__LengthOperationCompleted
        End If
        ' Argument order must match the blocking Grab_Faxes__Length call.
        Me.InvokeAsync("Grab_Faxes__Length", New Object() {sCode, oStart, oEnd, iLength}, Me.Grab_Faxes__LengthOperationCompleted, userState)
    End Sub

    Private Sub OnGrab_Faxes__LengthOperationCompleted(ByVal arg As Object)
        If (Not (Me.Grab_Faxes__LengthCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Grab_Faxes__LengthCompleted(Me, New Grab_Faxes__LengthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.faxservice.example/services/misc/blue_phone__GetData", RequestNamespace:="http://dormetix.faxservice.example/services/misc/", ResponseNamespace:="http://dormetix.faxservice.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function blue_phone__GetData(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date) As String
        ' Takes the same inputs as Grab_Faxes and returns element 0 as a string.
        Dim results() As Object = Me.Invoke("blue_phone__GetData", New Object() {sCode, oStart, oEnd})
        Return CType(results(0), String)
    End Function

    '''<remarks/>
    Public Overloads Sub blue_phone__GetDataAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date)
        Me.blue_phone__GetDataAsync(sCode, oStart, oEnd, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub blue_phone__GetDataAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
        If (Me.blue_phone__GetDataOperationCompleted Is Nothing) Then
            Me.blue_phone__GetDataOperationCompleted = AddressOf Me.Onblue_phone__GetDataOperationCompleted
        End If
        Me.InvokeAsync("blue_phone__GetData", New Object() {sCode, oStart, oEnd}, Me.blue_phone__GetDataOperationCompleted, userState)
    End Sub

    Private Sub Onblue_phone__GetDataOperationCompleted(ByVal arg As Object)
        If (Not (Me.blue_phone__GetDataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent blue_phone__GetDataCompleted(Me, New blue_phone__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Passes userState on to the base class, which cancels the pending call started with that
        ' same state object; its completion then reports Cancelled.
        MyBase.CancelAsync(userState)
    End Sub

    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Returns False for a missing URL before any parsing is attempted.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' System.Uri throws UriFormatException for relative or malformed text, so such a value
        ' makes this check, and the Url setter that calls it, throw.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dormetix.faxservice.example/services/misc/")> _
Public Class strucImages

    ''' <summary>
    ''' Raw image bytes, carried as base64 text in the XML.
    ''' </summary>
    Private bPicField() As Byte

    '''<remarks/>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
    Public Property bPic() As Byte()
        Get
            Return Me.bPicField
        End Get
        Set
            Me.bPicField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dormetix.faxservice.example/services/misc/")> _
Public Class strucFax

    ''' <summary>
    ''' Fax image bytes, serialized as base64 like strucImages.
    ''' </summary>
    Private bPicField() As Byte

    ''' <summary>
    ''' Date value mapped to the Arrived element of the record.
    ''' </summary>
    Private arrivedField As Date

    Private account_NameField As String

    ''' <summary>
    ''' 64-bit number mapped to Auto_ID. As a value type it reads 0 when the element is absent.
    ''' </summary>
    Private auto_IDField As Long

    ''' <summary>
    ''' Kept as text, not as a number.
    ''' </summary>
    Private confirmed_IDField As String

    '''<remarks/>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> _
    Public Property bPic() As Byte()
        Get
            Return Me.bPicField
        End Get
        Set
            Me.bPicField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Arrived() As Date
        Get
            Return Me.arrivedField
        End Get
        Set
            Me.arrivedField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Account_Name() As String
        Get
            Return Me.account_NameField
        End Get
        Set
            Me.account_NameField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Auto_ID() As Long
        Get
            Return Me.auto_IDField
        End Get
        Set
            Me.auto_IDField = value
        End Set
    End Property

    '''<remarks/>
    Public Property Confirmed_ID() As String
        Get
            Return Me.confirmed_IDField
        End Get
        Set
            Me.confirmed_IDField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Grab_FaxesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Element 0 holds the string returned by Grab_Faxes.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A Nothing element stays Nothing after the cast.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Grab_FaxesbCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Element 0 holds the image array and element 1 the sGoodies value returned by the server.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As strucImages()
        Get
            Me.RaiseExceptionIfNecessary()
            ' The array may be Nothing if the reply carried no images.
            Return CType(Me.results(0), strucImages())
        End Get
    End Property

    '''<remarks/>
    Public ReadOnly Property sGoodies() As String
        Get
            ' Checks for error and cancellation again, so reading sGoodies on its own is as
            ' guarded as reading Result.
            Me.RaiseExceptionIfNecessary()
            ' Index 1 follows the same reply order as the blocking Grab_Faxesb call.
            Return CType(Me.results(1), String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Grab_Faxes__RangeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Element 0 holds the strucFax array from Grab_Faxes__Range.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As strucFax()
        Get
            Me.RaiseExceptionIfNecessary()
            ' Cast to a strucFax array; a Nothing element yields Nothing rather than an empty
            ' array.
            Return CType(Me.results(0), strucFax())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Grab_Faxes__LengthCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Element 0 holds the strucFax array from Grab_Faxes__Length.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As strucFax()
        Get
            Me.RaiseExceptionIfNecessary()
            ' Same cast as the range result, including the Nothing case.
            Return CType(Me.results(0), strucFax())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class blue_phone__GetDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Element 0 holds the string from blue_phone__GetData.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Throws before any cast if the call failed or was cancelled.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class
End Namespace
