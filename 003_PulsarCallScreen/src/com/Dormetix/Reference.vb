Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.Dormetix
    
    ''' <summary>
    ''' SOAP client for the fax and call-data operations of this service. Each operation has a
    ''' blocking method and two Async overloads, and the Async overloads report through a matching
    ''' Completed event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://dormetix.dispatch.example/services/misc/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion callback is created on the first async call of its operation and reused
        ''' after that.
        ''' </summary>
        Private Grab_FaxesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the completion callback for Grab_Faxesb. It stays Nothing until the first
        ''' Grab_FaxesbAsync call assigns it, and every later call of that operation on this
        ''' instance shares it.
        ''' </summary>
        Private Grab_FaxesbOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This uses the same lazy pattern for Grab_Faxes__Range. One delegate instance serves all
        ''' pending Range calls, and the userState of each call tells them apart.
        ''' </summary>
        Private Grab_Faxes__RangeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the lazily created callback for Grab_Faxes__Length, assigned on the first
        ''' Grab_Faxes__LengthAsync call.
        ''' </summary>
        Private Grab_Faxes__LengthOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the lazily created callback for blue_phone__GetData, assigned on the first
        ''' blue_phone__GetDataAsync call.
        ''' </summary>
        Private blue_phone__GetDataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is True once the caller sets UseDefaultCredentials, or when the starting URL is not
        ''' local. While it is False, the Url setter may switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' After construction, Url holds the configured endpoint. UseDefaultCredentials is switched
        ''' on here only when that endpoint passes the IsLocalFileSystemWebService test.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the shadowed Url and UseDefaultCredentials below
            ' act on an initialized protocol object.
            MyBase.New
            ' The endpoint comes from application settings, so it can be changed in the config
            ' file without rebuilding.
            Me.Url = My.MySettings.Default.Pulsar_Call_Screen_com_Dormetix_Service1
            ' For example, a localhost URL on port 8080 takes this branch, while localhost on port
            ' 80 or any other host takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed property, so its setter also sets the
                ' explicit flag to True, which the next statement then undoes.
                Me.UseDefaultCredentials = true
                ' This must follow the assignment above. Clearing the flag marks the credentials
                ' as automatic, so a later move to a non-local Url turns them off again. If the
                ' two statements were swapped, the flag would be left True.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With the flag True from the start, the Url setter never changes credentials on
                ' this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base Url only for calls made through a Service1 reference. Code that
        ''' holds the object as SoapHttpClientProtocol reaches the base property and skips the
        ''' credential check in this setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Moving from a local URL to a non-local one turns off the credentials that were
                ' switched on automatically, so they are not sent to the new host. A value the
                ' caller set itself is kept.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase.UseDefaultCredentials directly rather than the shadowed
                    ' property, so the explicit flag stays False. Moving back to a local Url later
                    ' does not switch credentials on again, because this setter only ever turns
                    ' them off.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the test, because the test reads the old URL
                ' from MyBase.Url. For example, with an old URL on localhost port 8080, a new URL
                ' on another host, and the flag False, credentials go off first and then the new
                ' URL is stored.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This has the same caveat as Url: setting the value through a base-type reference does
        ''' not mark the choice as explicit.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' This marks the choice as explicit, so a later Url change leaves it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' This event is raised through the synchronization context captured when Grab_FaxesAsync
        ''' started. A handler must be attached before the completion arrives, or the reply is
        ''' dropped.
        ''' </summary>
        Public Event Grab_FaxesCompleted As Grab_FaxesCompletedEventHandler
        
        ''' <summary>
        ''' This is the completion event for Grab_FaxesbAsync. Its arguments expose both the image
        ''' array and the returned sGoodies value.
        ''' </summary>
        Public Event Grab_FaxesbCompleted As Grab_FaxesbCompletedEventHandler
        
        ''' <summary>
        ''' This is the completion event for Grab_Faxes__RangeAsync. Its Result is the strucFax
        ''' array.
        ''' </summary>
        Public Event Grab_Faxes__RangeCompleted As Grab_Faxes__RangeCompletedEventHandler
        
        ''' <summary>
        ''' This is the completion event for Grab_Faxes__LengthAsync. Its Result is the strucFax
        ''' array.
        ''' </summary>
        Public Event Grab_Faxes__LengthCompleted As Grab_Faxes__LengthCompletedEventHandler
        
        ''' <summary>
        ''' This is the completion event for blue_phone__GetDataAsync. Its Result is a String.
        ''' </summary>
        Public Event blue_phone__GetDataCompleted As blue_phone__GetDataCompletedEventHandler
        
        ''' <summary>
        ''' The first argument is the SOAPAction header value. Wrapped style puts the arguments
        ''' inside one element named after the operation in the given namespace, and Literal means
        ''' they are written by the XmlSerializer rules for the parameter types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.dispatch.example/services/misc/Grab_Faxes", RequestNamespace:="http://dormetix.dispatch.example/services/misc/", ResponseNamespace:="http://dormetix.dispatch.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Grab_Faxes(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' Arguments must stay in the order the service declares. Invoke blocks the calling
            ' thread until the reply arrives, and it throws on a SOAP fault or a network failure.
            Dim results() As Object = Me.Invoke("Grab_Faxes", New Object() {sCode, oStart, oEnd})
            ' The wrapped reply has a single return value, at index 0. With Option Strict Off,
            ' CType turns a Nothing element into Nothing rather than raising an error.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Grab_FaxesAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date)
            ' This forwards with userState set to Nothing, so a handler sees e.UserState as
            ' Nothing and cannot use it to tell concurrent Grab_Faxes calls apart.
            Me.Grab_FaxesAsync(sCode, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub Grab_FaxesAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            ' The delegate is created lazily on the first call and then reused, so every later
            ' call passes the same instance to InvokeAsync.
            If (Me.Grab_FaxesOperationCompleted Is Nothing) Then
                Me.Grab_FaxesOperationCompleted = AddressOf Me.OnGrab_FaxesOperationCompleted
            End If
            ' InvokeAsync returns at once. Completion is posted through the synchronization
            ' context current at this call, so starting from the UI thread raises the event on the
            ' UI thread.
            Me.InvokeAsync("Grab_Faxes", New Object() {sCode, oStart, oEnd}, Me.Grab_FaxesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs through the captured synchronization context. It rewraps the untyped
        ''' completion data into the typed args class that handlers receive.
        ''' </summary>
        Private Sub OnGrab_FaxesOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply is discarded, and so is any error it carries.
            If (Not (Me.Grab_FaxesCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on. When the call fails, the Error value is
                ' set, and the args class throws it on a later Result read.
                RaiseEvent Grab_FaxesCompleted(Me, New Grab_FaxesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This uses the same binding settings as Grab_Faxes. IsNullable false on the array items
        ''' means that no item element is written as xsi:nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.dispatch.example/services/misc/Grab_Faxesb", RequestNamespace:="http://dormetix.dispatch.example/services/misc/", ResponseNamespace:="http://dormetix.dispatch.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Grab_Faxesb(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByRef sGoodies As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucImages()
            ' sGoodies is both sent and returned: results(0) holds the image array and results(1)
            ' holds the new sGoodies value.
            Dim results() As Object = Me.Invoke("Grab_Faxesb", New Object() {sCode, oStart, oEnd, sGoodies})
            ' This runs only if Invoke returned. On a fault or network error, Invoke throws first,
            ' and the caller's sGoodies variable keeps its old value.
            sGoodies = CType(results(1),String)
            ' Index 0 holds the return value, ahead of the out value at index 1.
            Return CType(results(0),strucImages())
        End Function
        
        Public Overloads Sub Grab_FaxesbAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sGoodies As String)
            ' This forwards sGoodies with userState set to Nothing.
            Me.Grab_FaxesbAsync(sCode, oStart, oEnd, sGoodies, Nothing)
        End Sub
        
        ''' <summary>
        ''' In the async form sGoodies is passed by value. The returned value is read from the
        ''' sGoodies property of the event arguments.
        ''' </summary>
        Public Overloads Sub Grab_FaxesbAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sGoodies As String, ByVal userState As Object)
            If (Me.Grab_FaxesbOperationCompleted Is Nothing) Then
                ' The delegate is created once and reused for every later Grab_FaxesbAsync call.
                Me.Grab_FaxesbOperationCompleted = AddressOf Me.OnGrab_FaxesbOperationCompleted
            End If
            ' sGoodies goes as the fourth element, the same position that the blocking Grab_Faxesb
            ' uses.
            Me.InvokeAsync("Grab_Faxesb", New Object() {sCode, oStart, oEnd, sGoodies}, Me.Grab_FaxesbOperationCompleted, userState)
        End Sub
        
        Private Sub OnGrab_FaxesbOperationCompleted(ByVal arg As Object)
            ' As in the Grab_Faxes handler, a completion with no attached handler is discarded
            ' here.
            If (Not (Me.Grab_FaxesbCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Both result slots travel in Results, so the args class can read index 0 for
                ' Result and index 1 for sGoodies.
                RaiseEvent Grab_FaxesbCompleted(Me, New Grab_FaxesbCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.dispatch.example/services/misc/Grab_Faxes__Range", RequestNamespace:="http://dormetix.dispatch.example/services/misc/", ResponseNamespace:="http://dormetix.dispatch.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Grab_Faxes__Range(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucFax()
            ' Arguments go in the order sCode, oStart, oEnd, matching Grab_Faxes.
            Dim results() As Object = Me.Invoke("Grab_Faxes__Range", New Object() {sCode, oStart, oEnd})
            ' The array is cast straight from index 0 without a copy.
            Return CType(results(0),strucFax())
        End Function
        
        Public Overloads Sub Grab_Faxes__RangeAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date)
            ' This forwards with userState set to Nothing.
            Me.Grab_Faxes__RangeAsync(sCode, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub Grab_Faxes__RangeAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.Grab_Faxes__RangeOperationCompleted Is Nothing) Then
                ' The callback is created lazily and reused for every later Range call.
                Me.Grab_Faxes__RangeOperationCompleted = AddressOf Me.OnGrab_Faxes__RangeOperationCompleted
            End If
            Me.InvokeAsync("Grab_Faxes__Range", New Object() {sCode, oStart, oEnd}, Me.Grab_Faxes__RangeOperationCompleted, userState)
        End Sub
        
        Private Sub OnGrab_Faxes__RangeOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply and any error it carries are discarded.
            If (Not (Me.Grab_Faxes__RangeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args class throws any failure when a handler reads Result.
                RaiseEvent Grab_Faxes__RangeCompleted(Me, New Grab_Faxes__RangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.dispatch.example/services/misc/Grab_Faxes__Length", RequestNamespace:="http://dormetix.dispatch.example/services/misc/", ResponseNamespace:="http://dormetix.dispatch.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Grab_Faxes__Length(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal iLength As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> strucFax()
            ' iLength is sent as an extra argument after the date range. The reply has the same
            ' strucFax array shape as Grab_Faxes__Range.
            Dim results() As Object = Me.Invoke("Grab_Faxes__Length", New Object() {sCode, oStart, oEnd, iLength})
            ' The reply shape is a strucFax array at index 0.
            Return CType(results(0),strucFax())
        End Function
        
        Public Overloads Sub Grab_Faxes__LengthAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal iLength As Integer)
            ' This forwards iLength unchanged with userState set to Nothing.
            Me.Grab_Faxes__LengthAsync(sCode, oStart, oEnd, iLength, Nothing)
        End Sub
        
        Public Overloads Sub Grab_Faxes__LengthAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal iLength As Integer, ByVal userState As Object)
            If (Me.Grab_Faxes__LengthOperationCompleted Is Nothing) Then
                Me.Grab_Faxes__LengthOperationCompleted = AddressOf Me.OnGrab_Faxes__LengthOperationCompleted
            End If
            ' iLength is boxed as an Integer and sent fourth, after oEnd.
            Me.InvokeAsync("Grab_Faxes__Length", New Object() {sCode, oStart, oEnd, iLength}, Me.Grab_Faxes__LengthOperationCompleted, userState)
        End Sub
        
        Private Sub OnGrab_Faxes__LengthOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply and any error it carries are discarded.
            If (Not (Me.Grab_Faxes__LengthCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failure surfaces only when the handler reads Result or checks e.Error.
                RaiseEvent Grab_Faxes__LengthCompleted(Me, New Grab_Faxes__LengthCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://dormetix.dispatch.example/services/misc/blue_phone__GetData", RequestNamespace:="http://dormetix.dispatch.example/services/misc/", ResponseNamespace:="http://dormetix.dispatch.example/services/misc/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function blue_phone__GetData(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date) As String
            ' This uses the same three arguments and order as Grab_Faxes.
            Dim results() As Object = Me.Invoke("blue_phone__GetData", New Object() {sCode, oStart, oEnd})
            ' The single String return value is at index 0.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub blue_phone__GetDataAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date)
            ' This forwards with userState set to Nothing.
            Me.blue_phone__GetDataAsync(sCode, oStart, oEnd, Nothing)
        End Sub
        
        Public Overloads Sub blue_phone__GetDataAsync(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal userState As Object)
            If (Me.blue_phone__GetDataOperationCompleted Is Nothing) Then
                ' The callback is created lazily on the first blue_phone__GetDataAsync call.
                Me.blue_phone__GetDataOperationCompleted = AddressOf Me.Onblue_phone__GetDataOperationCompleted
            End If
            Me.InvokeAsync("blue_phone__GetData", New Object() {sCode, oStart, oEnd}, Me.blue_phone__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub Onblue_phone__GetDataOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply and any error it carries are discarded.
            If (Not (Me.blue_phone__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results, Error, Cancelled and UserState values pass through unchanged.
                RaiseEvent blue_phone__GetDataCompleted(Me, New blue_phone__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This cancels only the pending call that was started with this same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This forwards unchanged to the base method. If a cancelled completion is reported,
            ' reading Result in the handler throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' An empty or Nothing URL counts as non-local.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' An empty URL never reaches the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed URL, and
            ' when the setting holds one, construction of the client fails too.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' This covers every other host, and localhost on ports below 1024.
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' This is the item type of the array that Grab_Faxesb returns. XmlTypeAttribute places it in
    ''' the service namespace so that XmlSerializer matches the elements in replies. With no
    ''' constructor declared, VB supplies the public parameterless one that XmlSerializer needs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dormetix.dispatch.example/services/misc/")>  _
    Public Class strucImages
        
        ''' <summary>
        ''' This holds the decoded bytes after deserialization.
        ''' </summary>
        Private bPicField() As Byte
        
        ''' <summary>
        ''' The bytes travel as base64 text in the XML. The property is Nothing when the element is
        ''' absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property bPic() As Byte()
            Get
                ' The getter returns the stored array itself, so changing its bytes changes this
                ' object.
                Return Me.bPicField
            End Get
            Set
                Me.bPicField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This is the item type of the arrays that Grab_Faxes__Range and Grab_Faxes__Length return.
    ''' XmlSerializer maps each public property to a child element of the same name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.233"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dormetix.dispatch.example/services/misc/")>  _
    Public Class strucFax
        
        Private bPicField() As Byte
        
        ''' <summary>
        ''' Date is a value type, so an absent Arrived element leaves Date.MinValue here, not
        ''' Nothing.
        ''' </summary>
        Private arrivedField As Date
        
        ''' <summary>
        ''' This is Nothing when the element is absent.
        ''' </summary>
        Private account_NameField As String
        
        ''' <summary>
        ''' An absent element leaves 0, which cannot be told apart from a real 0.
        ''' </summary>
        Private auto_IDField As Long
        
        ''' <summary>
        ''' Confirmed_ID is a String, unlike the Long Auto_ID, and it is Nothing when absent.
        ''' </summary>
        Private confirmed_IDField As String
        
        ''' <summary>
        ''' This uses the same base64 encoding as strucImages.bPic.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property bPic() As Byte()
            Get
                Return Me.bPicField
            End Get
            Set
                Me.bPicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer reads and writes this value as xs:dateTime text.
        ''' </summary>
        Public Property Arrived() As Date
            Get
                Return Me.arrivedField
            End Get
            Set
                Me.arrivedField = value
            End Set
        End Property
        
        Public Property Account_Name() As String
            Get
                Return Me.account_NameField
            End Get
            Set
                Me.account_NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is Long, so the value can exceed the Integer range.
        ''' </summary>
        Public Property Auto_ID() As Long
            Get
                Return Me.auto_IDField
            End Get
            Set
                Me.auto_IDField = value
            End Set
        End Property
        
        Public Property Confirmed_ID() As String
            Get
                Return Me.confirmed_IDField
            End Get
            Set
                Me.confirmed_IDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This carries the Grab_Faxes outcome to handlers, and it gates the result behind the Error
    ''' and Cancelled checks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Grab_FaxesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the String return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly, such as the client's
        ''' completion methods, creates these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as given. When the call failed, Result throws before it is
            ' indexed.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This throws if the call failed or was cancelled, so check e.Error and
                ' e.Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, a Nothing element is returned as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Grab_FaxesbCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the image array, and index 1 holds the returned sGoodies value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' This is called only from OnGrab_FaxesbOperationCompleted with the raw Results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As strucImages()
            Get
                Me.RaiseExceptionIfNecessary
                ' This is the same cast as the blocking Grab_Faxesb, with no copy made.
                Return CType(Me.results(0),strucImages())
            End Get
        End Property
        
        Public ReadOnly Property sGoodies() As String
            Get
                ' Like Result, this throws if the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Index 1 matches the results(1) that the blocking Grab_Faxesb reads into its
                ' ByRef argument.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Grab_Faxes__RangeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the strucFax array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, Cancelled and UserState go to the base class, which RaiseExceptionIfNecessary
            ' checks.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As strucFax()
            Get
                ' This throws the stored error, or throws on cancellation, before indexing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),strucFax())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Grab_Faxes__LengthCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the strucFax array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As strucFax()
            Get
                ' This throws the stored error, or throws on cancellation, before indexing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),strucFax())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class blue_phone__GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the String return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This throws the stored error, or throws on cancellation, before indexing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' These parameter types must not change, because each Completed event is declared with its
    ''' delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Grab_FaxesCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_FaxesCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for Grab_Faxes__LengthCompleted takes this signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Grab_Faxes__LengthCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_Faxes__LengthCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for Grab_Faxes__RangeCompleted takes this signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Grab_Faxes__RangeCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_Faxes__RangeCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for Grab_FaxesbCompleted takes this signature. Its e argument exposes both Result
    ''' and sGoodies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Grab_FaxesbCompletedEventHandler(ByVal sender As Object, ByVal e As Grab_FaxesbCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for blue_phone__GetDataCompleted takes this signature. Its e argument exposes a
    ''' String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub blue_phone__GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As blue_phone__GetDataCompletedEventArgs)
End Namespace
