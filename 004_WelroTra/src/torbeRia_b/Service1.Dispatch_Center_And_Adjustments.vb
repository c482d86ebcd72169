' Wraps the operations of one SOAP web service as methods on a client proxy that inherits
' SoapHttpClientProtocol. Most operations come in three forms: a blocking function that packs its
' arguments into an object array for Invoke and casts the first returned element, a short Async
' overload that forwards with a Nothing userState, and a full Async overload that passes the same
' array to InvokeAsync with a cached completion delegate. When an async call finishes, the base
' class calls that private delegate, which wraps the raw InvokeCompletedEventArgs in the
' operation's own event args and raises its Completed event. The delegate field and event of each
' operation are shared by every call on one proxy instance.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the Load_Calls_By_Loc operation without blocking and returns at once. The four
        ''' values go into the array in the same order as the service's parameters, because the
        ''' wrapped literal style writes them as child elements in that order. DT_Start and DT_End
        ''' are serialized as xs:dateTime.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Load_Calls__By_LocAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DT_Start As Date, ByVal DT_End As Date, ByVal userState As Object)
            ' The completion delegate is created lazily. The first async call stores it in the
            ' field, and every later call reuses that same instance instead of allocating a new
            ' delegate.
            If (Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted = AddressOf Me.OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted
            End If
            ' The operation name string must match a method on this proxy that carries a
            ' SoapDocumentMethod attribute, because the base class looks up the SOAP metadata by
            ' that name. userState comes back unchanged in the completed event args, and it is the
            ' key that CancelAsync takes to cancel this particular call.
            Me.InvokeAsync("Accounting_Payroll__Load_Calls__By_Loc", New Object() {sCode, sLoc, DT_Start, DT_End}, Me.Accounting_Payroll__Load_Calls__By_LocOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished InvokeAsync call, whether it ended in success, a fault, a
        ''' transport error or cancellation. The base class posts it through the AsyncOperation it
        ''' captured when the call started, so in a UI application the handler runs on the thread
        ''' that started the call. The parameter is typed Object because the delegate is a
        ''' SendOrPostCallback.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Load_Calls__By_LocOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is subscribed. In that case
            ' the reply, including any error it carries, is dropped without notice. A handler
            ' therefore has to be attached before the call completes, not merely before it starts.
            If (Not (Me.Accounting_Payroll__Load_Calls__By_LocCompletedEvent) Is Nothing) Then
                ' The cast assumes the base class hands this callback an InvokeCompletedEventArgs.
                ' That object carries the raw results array together with Error, Cancelled and
                ' UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole results array is passed on, not just element 0; the typed event args
                ' decide how to read it. Handlers should check Error and Cancelled before they use
                ' the result.
                RaiseEvent Accounting_Payroll__Load_Calls__By_LocCompleted(Me, New Accounting_Payroll__Load_Calls__By_LocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update_Call sends a call record as raw bytes and gets back a Boolean. The attribute
        ''' fixes the SOAPAction URI, the request and response namespaces, and the wrapped literal
        ''' style. The service matches requests on these values, so changing any one of them stops
        ''' the request from matching the service contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounting_Payroll__Update_Call", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Update_Call(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte) As Boolean
            ' Invoke blocks the calling thread until the reply arrives. Failures arrive as
            ' exceptions rather than as a False result: Invoke throws on a SOAP fault or a
            ' transport failure. Call_Data is written into the XML body as base64Binary text
            ' because of its parameter attribute.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data})
            ' Element 0 of results holds the deserialized return value, and the CType matches the
            ' declared Boolean return type. With the wrapped style there is only one return
            ' element, so no other index is used.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. This suits a caller that keeps at most one Update_Call
        ''' running at a time and needs no per-call tag in the completed event.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte)
            Me.Accounting_Payroll__Update_CallAsync(sCode, Call_Data, Nothing)
        End Sub
        
        ''' <summary>
        ''' The full async form of Update_Call. It is the overload that both the two-argument
        ''' version and direct callers who need a userState end up in.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_CallAsync(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal userState As Object)
            ' Same lazy caching as the other operations. The field belongs to this operation
            ' alone, so Update_Call and Update_Call__v2 never share a callback.
            If (Me.Accounting_Payroll__Update_CallOperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_CallOperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_CallOperationCompleted
            End If
            ' The byte array reference is placed in the argument array as it stands. The caller
            ' should not change Call_Data until the request has been sent.
            Me.InvokeAsync("Accounting_Payroll__Update_Call", New Object() {sCode, Call_Data}, Me.Accounting_Payroll__Update_CallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Update_Call completion callback. It raises Update_CallCompleted only when a handler
        ''' is subscribed.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Update_CallOperationCompleted(ByVal arg As Object)
            ' If no handler is subscribed, a failed update goes unnoticed by the caller.
            If (Not (Me.Accounting_Payroll__Update_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Update_CallCompleted(Me, New Accounting_Payroll__Update_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update_Call__v2 has the same payload as Update_Call plus a trailing Who__ID string. It
        ''' is a separate SOAP operation with its own SOAPAction, so the service receives v1 and v2
        ''' requests as distinct operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounting_Payroll__Update_Call__v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounting_Payroll__Update_Call__v2(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Call_Data() As Byte, ByVal Who__ID As String) As Boolean
            ' Who__ID must stay third in the array to line up with the v2 method signature.
            ' Call_Data is again encoded as base64Binary.
            Dim results() As Object = Me.Invoke("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID})
            ' Like the v1 operation, the reply is cast straight to Boolean from element 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String)
            Me.Accounting_Payroll__Update_Call__v2Async(sCode, Call_Data, Who__ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Update_Call__v2 asynchronously. Its completion delegate is a separate field from
        ''' the v1 one, so the two operations never raise each other's events.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String, ByVal userState As Object)
            If (Me.Accounting_Payroll__Update_Call__v2OperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_Call__v2OperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_Call__v2OperationCompleted
            End If
            Me.InvokeAsync("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID}, Me.Accounting_Payroll__Update_Call__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Update_Call__v2Completed with the typed args built from the raw completion data.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Update_Call__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounting_Payroll__Update_Call__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounting_Payroll__Update_Call__v2Completed(Me, New Accounting_Payroll__Update_Call__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' SubArea_AddNew sends a state and a city with sCode and returns the service's answer as a
        ''' String. The proxy does not interpret that string; any parsing is left to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/SubArea_AddNew", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubArea_AddNew(ByVal sCode As String, ByVal sState As String, ByVal sCity As String) As String
            ' The three strings travel in signature order. A Nothing string is passed through to
            ' the serializer as is.
            Dim results() As Object = Me.Invoke("SubArea_AddNew", New Object() {sCode, sState, sCity})
            ' Returns element 0 cast to String with no further checks.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, so CancelAsync cannot single out this call by a state
        ''' object of its own.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String)
            Me.SubArea_AddNewAsync(sCode, sState, sCity, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts SubArea_AddNew without blocking. The result reaches the caller only through
        ''' SubArea_AddNewCompleted.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String, ByVal userState As Object)
            If (Me.SubArea_AddNewOperationCompleted Is Nothing) Then
                Me.SubArea_AddNewOperationCompleted = AddressOf Me.OnSubArea_AddNewOperationCompleted
            End If
            ' Packs sCode, sState and sCity in signature order before calling InvokeAsync.
            Me.InvokeAsync("SubArea_AddNew", New Object() {sCode, sState, sCity}, Me.SubArea_AddNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The SubArea_AddNew completion callback. It is called by the base class, never directly
        ''' by callers.
        ''' </summary>
        Private Sub OnSubArea_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubArea_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubArea_AddNewCompleted(Me, New SubArea_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Dispatch_Center__Load sends an opaque sData string and returns a String. Both values
        ''' pass through the proxy unchanged, so their format is agreed between the caller and the
        ''' service alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Dispatch_Center__Load", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load(ByVal sCode As String, ByVal sData As String) As String
            ' Blocks until the service replies. Invoke raises any fault as an exception.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String)
            Me.Dispatch_Center__LoadAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of Dispatch_Center__Load, using the usual lazy creation of its completion
        ''' delegate.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Dispatch_Center__LoadOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__LoadOperationCompleted = AddressOf Me.OnDispatch_Center__LoadOperationCompleted
            End If
            Me.InvokeAsync("Dispatch_Center__Load", New Object() {sCode, sData}, Me.Dispatch_Center__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw completion data into Dispatch_Center__LoadCompletedEventArgs and raises
        ''' the event when someone listens.
        ''' </summary>
        Private Sub OnDispatch_Center__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Dispatch_Center__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__LoadCompleted(Me, New Dispatch_Center__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Dispatch_Center__Update_DLocs sends a DLocs string for one location, sLoc, and returns a
        ''' String reply. The proxy passes DLocs through as plain text and does not look inside it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Dispatch_Center__Update_DLocs", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_DLocs(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String) As String
            ' The array order sCode, sLoc, DLocs mirrors the parameter list.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String)
            Me.Dispatch_Center__Update_DLocsAsync(sCode, sLoc, DLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the DLocs update asynchronously. The delegate field is filled on the first call
        ''' only.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_DLocsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_DLocsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_DLocsOperationCompleted
            End If
            Me.InvokeAsync("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs}, Me.Dispatch_Center__Update_DLocsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Dispatch_Center__Update_DLocsCompleted with the results, error, cancellation flag
        ''' and userState from the base class.
        ''' </summary>
        Private Sub OnDispatch_Center__Update_DLocsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Dispatch_Center__Update_DLocsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__Update_DLocsCompleted(Me, New Dispatch_Center__Update_DLocsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Dispatch_Center__Update_Settings has the same shape as the DLocs update: it takes a
        ''' location and one settings string and returns a String. Only its SOAP operation differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Dispatch_Center__Update_Settings", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String) As String
            ' The settings string is sent as a single XML element, so any structure inside it is
            ' escaped as text rather than nested as XML.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String)
            Me.Dispatch_Center__Update_SettingsAsync(sCode, sLoc, sSettings, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the settings update without blocking.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_SettingsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_SettingsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_SettingsOperationCompleted
            End If
            Me.InvokeAsync("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings}, Me.Dispatch_Center__Update_SettingsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for the settings update. Without a subscribed handler, the
        ''' outcome is discarded.
        ''' </summary>
        Private Sub OnDispatch_Center__Update_SettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Dispatch_Center__Update_SettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__Update_SettingsCompleted(Me, New Dispatch_Center__Update_SettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Logging__Mini_Save sends a user id, an action log string and a version number of type
        ''' Single. The Single is serialized as xs:float.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Logging__Mini_Save", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Save(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single) As String
            ' P_Version is boxed into the argument array as a Single. The serializer writes it in
            ' invariant culture, so a decimal comma in the local culture does not affect it.
            Dim results() As Object = Me.Invoke("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single)
            Me.Logging__Mini_SaveAsync(sCode, User_ID, Action_Log, P_Version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of Logging__Mini_Save. Because logging calls may fire often, a distinct
        ''' userState per call is what lets handlers and CancelAsync tell them apart.
        ''' </summary>
        Public Overloads Sub Logging__Mini_SaveAsync(ByVal sCode As String, ByVal User_ID As String, ByVal Action_Log As String, ByVal P_Version As Single, ByVal userState As Object)
            If (Me.Logging__Mini_SaveOperationCompleted Is Nothing) Then
                Me.Logging__Mini_SaveOperationCompleted = AddressOf Me.OnLogging__Mini_SaveOperationCompleted
            End If
            Me.InvokeAsync("Logging__Mini_Save", New Object() {sCode, User_ID, Action_Log, P_Version}, Me.Logging__Mini_SaveOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Logging__Mini_SaveCompleted for the finished save.
        ''' </summary>
        Private Sub OnLogging__Mini_SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logging__Mini_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logging__Mini_SaveCompleted(Me, New Logging__Mini_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Logging__Mini_Load asks for log data for one date and returns it as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Logging__Mini_Load", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logging__Mini_Load(ByVal sCode As String, ByVal oDate As Date) As String
            ' oDate is serialized as xs:dateTime. Its Kind decides whether a time-zone offset or a
            ' Z suffix is written, so callers should pass dates of a consistent Kind.
            Dim results() As Object = Me.Invoke("Logging__Mini_Load", New Object() {sCode, oDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date)
            Me.Logging__Mini_LoadAsync(sCode, oDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Logging__Mini_Load asynchronously, using the cached completion delegate.
        ''' </summary>
        Public Overloads Sub Logging__Mini_LoadAsync(ByVal sCode As String, ByVal oDate As Date, ByVal userState As Object)
            If (Me.Logging__Mini_LoadOperationCompleted Is Nothing) Then
                Me.Logging__Mini_LoadOperationCompleted = AddressOf Me.OnLogging__Mini_LoadOperationCompleted
            End If
            Me.InvokeAsync("Logging__Mini_Load", New Object() {sCode, oDate}, Me.Logging__Mini_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for Logging__Mini_Load. The event fires only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnLogging__Mini_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logging__Mini_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logging__Mini_LoadCompleted(Me, New Logging__Mini_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' complaint__Fetch takes a month date, a locations string and a Boolean oUse_Date, and
        ''' returns a String. How the service reads dMonth depending on oUse_Date is not visible
        ''' here; the proxy only forwards the values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/complaint__Fetch", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean) As String
            ' All four values are boxed in signature order. The Boolean is serialized as
            ' xs:boolean, that is, true or false.
            Dim results() As Object = Me.Invoke("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean)
            Me.complaint__FetchAsync(sCode, dMonth, sLocs, oUse_Date, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts complaint__Fetch asynchronously. Its delegate field is separate from the one used
        ''' by complaint__Fetch_v2.
        ''' </summary>
        Public Overloads Sub complaint__FetchAsync(ByVal sCode As String, ByVal dMonth As Date, ByVal sLocs As String, ByVal oUse_Date As Boolean, ByVal userState As Object)
            If (Me.complaint__FetchOperationCompleted Is Nothing) Then
                Me.complaint__FetchOperationCompleted = AddressOf Me.Oncomplaint__FetchOperationCompleted
            End If
            Me.InvokeAsync("complaint__Fetch", New Object() {sCode, dMonth, sLocs, oUse_Date}, Me.complaint__FetchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises complaint__FetchCompleted with the typed event args.
        ''' </summary>
        Private Sub Oncomplaint__FetchOperationCompleted(ByVal arg As Object)
            If (Not (Me.complaint__FetchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent complaint__FetchCompleted(Me, New complaint__FetchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' complaint__Fetch_v2 replaces the month date and the Boolean flag with an explicit oStart
        ''' and oEnd range, and returns a String. Both bounds are sent as xs:dateTime.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/complaint__Fetch_v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function complaint__Fetch_v2(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String) As String
            ' The array order is sCode, oStart, oEnd, sLocs, which puts sLocs last here even
            ' though it came third in v1.
            Dim results() As Object = Me.Invoke("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String)
            Me.complaint__Fetch_v2Async(sCode, oStart, oEnd, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of complaint__Fetch_v2.
        ''' </summary>
        Public Overloads Sub complaint__Fetch_v2Async(ByVal sCode As String, ByVal oStart As Date, ByVal oEnd As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.complaint__Fetch_v2OperationCompleted Is Nothing) Then
                Me.complaint__Fetch_v2OperationCompleted = AddressOf Me.Oncomplaint__Fetch_v2OperationCompleted
            End If
            Me.InvokeAsync("complaint__Fetch_v2", New Object() {sCode, oStart, oEnd, sLocs}, Me.complaint__Fetch_v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for complaint__Fetch_v2.
        ''' </summary>
        Private Sub Oncomplaint__Fetch_v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.complaint__Fetch_v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent complaint__Fetch_v2Completed(Me, New complaint__Fetch_v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accounts__Auth_Adjustment looks up an adjustment by sCall_ID, which is passed as a
        ''' String, and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounts__Auth_Adjustment", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment(ByVal sCode As String, ByVal sCall_ID As String) As String
            ' Blocks until the reply arrives, as every synchronous function here does.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String)
            Me.Accounts__Auth_AdjustmentAsync(sCode, sCall_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Accounts__Auth_Adjustment without blocking.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_AdjustmentAsync(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            If (Me.Accounts__Auth_AdjustmentOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_AdjustmentOperationCompleted = AddressOf Me.OnAccounts__Auth_AdjustmentOperationCompleted
            End If
            Me.InvokeAsync("Accounts__Auth_Adjustment", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_AdjustmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Accounts__Auth_AdjustmentCompleted when a handler is present.
        ''' </summary>
        Private Sub OnAccounts__Auth_AdjustmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_AdjustmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_AdjustmentCompleted(Me, New Accounts__Auth_AdjustmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The v2 lookup takes the same inputs as v1 but returns a Byte array. The return attribute
        ''' marks it as base64Binary, so the serializer decodes the reply text into bytes before the
        ''' cast.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounts__Auth_Adjustment__v2", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__v2(ByVal sCode As String, ByVal sCall_ID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Element 0 holds the already decoded byte array.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID})
            ' The CType to Byte() matches the declared return type.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String)
            Me.Accounts__Auth_Adjustment__v2Async(sCode, sCall_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the v2 lookup. Its event args receive the decoded bytes in the results
        ''' array.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_Adjustment__v2Async(ByVal sCode As String, ByVal sCall_ID As String, ByVal userState As Object)
            If (Me.Accounts__Auth_Adjustment__v2OperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__v2OperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__v2OperationCompleted
            End If
            Me.InvokeAsync("Accounts__Auth_Adjustment__v2", New Object() {sCode, sCall_ID}, Me.Accounts__Auth_Adjustment__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion callback for Accounts__Auth_Adjustment__v2.
        ''' </summary>
        Private Sub OnAccounts__Auth_Adjustment__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_Adjustment__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__v2Completed(Me, New Accounts__Auth_Adjustment__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accounts__Auth_Adjustment__Insert takes Call_ID as a Long, whereas the lookups take a
        ''' String sCall_ID, so callers convert between the two forms. The adjustment amount is a
        ''' Double and the reply is a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounts__Auth_Adjustment__Insert", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Insert(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double) As Boolean
            ' The Long is sent as xs:long and the Double as xs:double. Because the double is
            ' written with round-trip formatting, no precision is lost on the wire.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with userState Nothing.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double)
            Me.Accounts__Auth_Adjustment__InsertAsync(sCode, Call_ID, Auth_Adj, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the insert asynchronously. The Boolean result arrives through
        ''' Accounts__Auth_Adjustment__InsertCompleted.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_Adjustment__InsertAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal Auth_Adj As Double, ByVal userState As Object)
            If (Me.Accounts__Auth_Adjustment__InsertOperationCompleted Is Nothing) Then
                Me.Accounts__Auth_Adjustment__InsertOperationCompleted = AddressOf Me.OnAccounts__Auth_Adjustment__InsertOperationCompleted
            End If
            Me.InvokeAsync("Accounts__Auth_Adjustment__Insert", New Object() {sCode, Call_ID, Auth_Adj}, Me.Accounts__Auth_Adjustment__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the insert's Completed event with the typed args.
        ''' </summary>
        Private Sub OnAccounts__Auth_Adjustment__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__Auth_Adjustment__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__Auth_Adjustment__InsertCompleted(Me, New Accounts__Auth_Adjustment__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accounts__Auth_Adjustment__Delete removes the adjustment for a numeric Call_ID and
        ''' returns the service's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Accounts__Auth_Adjustment__Delete", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__Auth_Adjustment__Delete(ByVal sCode As String, ByVal Call_ID As Long) As Boolean
            ' Sends sCode and Call_ID; Call_ID is written as xs:long.
            Dim results() As Object = Me.Invoke("Accounts__Auth_Adjustment__Delete", New Object() {sCode, Call_ID})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards to the three-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Accounts__Auth_Adjustment__DeleteAsync(ByVal sCode As String, ByVal Call_ID As Long)
            Me.Accounts__Auth_Adjustment__DeleteAsync(sCode, Call_ID, Nothing)
        End Sub
        
    End Class
    
End Namespace
