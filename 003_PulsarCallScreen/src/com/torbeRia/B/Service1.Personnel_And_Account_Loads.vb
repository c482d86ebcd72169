' Client proxy calls to a SOAP service, each operation offered three ways: a blocking function
' that returns the reply string, asynchronous overloads that return at once, and a private
' callback that raises a typed completion event. Blocking functions pass an operation name and an
' argument array to the inherited Invoke, which finds the method of that name on this class, reads
' its SOAP attribute, serializes the arguments and decodes the reply. Asynchronous overloads reuse
' that named method's metadata through InvokeAsync, so they depend on the blocking method keeping
' its name. Each operation's callback delegate is created on first asynchronous use and then
' reused.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts Location__Update__Mapped_Zones without blocking. The three values go out in the
        ''' order sCode, oLoc_ID, sData, and that order must match the parameters of the method of
        ''' that name, because the framework maps array positions onto those parameters.
        ''' </summary>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String, ByVal userState As Object)
            ' The completion delegate is built once and kept in the field, so repeated calls on
            ' this proxy reuse one delegate instead of allocating a new one each time.
            If (Me.Location__Update__Mapped_ZonesOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so completions are routed back to the proxy
                ' object that started the call.
                Me.Location__Update__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Update__Mapped_ZonesOperationCompleted
            End If
            ' InvokeAsync returns before the reply arrives. userState travels with the call and
            ' comes back on the completion event, and the same object can be passed to CancelAsync
            ' to cancel this particular call.
            Me.InvokeAsync("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData}, Me.Location__Update__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the framework finishes the call, posted through the synchronization context
        ''' captured when InvokeAsync was called, so in a UI application the handlers run on the
        ''' thread that started the call.
        ''' </summary>
        Private Sub OnLocation__Update__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached; in that case the
            ' reply, and any error or cancellation it carries, is dropped without notice.
            If (Not (Me.Location__Update__Mapped_ZonesCompletedEvent) Is Nothing) Then
                ' The framework passes its completion data typed as Object; the cast recovers the
                ' results array, the error, the cancelled flag and the user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded unchanged into the operation's own event-args
                ' type, with this proxy as the sender.
                RaiseEvent Location__Update__Mapped_ZonesCompleted(Me, New Location__Update__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal style names the request element after the operation and sends each
        ''' argument as a child element named after its parameter. Renaming sCode or oLoc_ID
        ''' therefore changes the message the service receives. The action URI goes out as the
        ''' SOATorbeRia header and must match an operation the service exposes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Location__Load__Mapped_Zones", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Load__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single) As String
            ' Blocks the calling thread until the reply arrives or the request fails, and a SOAP
            ' fault from the service surfaces here as an exception rather than as a return value.
            ' oLoc_ID is a Single, which holds whole numbers exactly only up to 16,777,216, so a
            ' caller converting 16,777,217 to Single sends 16,777,216.
            Dim results() As Object = Me.Invoke("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID})
            ' With the wrapped style and no out parameters, the result array holds only the return
            ' value at index zero. CType keeps Nothing as Nothing, so if the reply carries no
            ' value the caller gets Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state; calls started this way
        ''' cannot be told apart by UserState in the completion handler.
        ''' </summary>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single)
            Me.Location__Load__Mapped_ZonesAsync(sCode, oLoc_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the load without blocking and sends the same two values, in the same order, as
        ''' the blocking form.
        ''' </summary>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal userState As Object)
            ' Filled on first use only; from then on the field holds this callback for the life of
            ' the proxy instance.
            If (Me.Location__Load__Mapped_ZonesOperationCompleted Is Nothing) Then
                Me.Location__Load__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Load__Mapped_ZonesOperationCompleted
            End If
            ' The name string selects Location__Load__Mapped_Zones above for its SOAP attribute
            ' and parameter list, so the request built here matches the blocking one element for
            ' element.
            Me.InvokeAsync("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID}, Me.Location__Load__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the load; the reply string sits inside invokeArgs.Results and is handed
        ''' to the event args as it is.
        ''' </summary>
        Private Sub OnLocation__Load__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber nothing is raised, so a caller who starts this call before
            ' attaching a handler never learns the result.
            If (Not (Me.Location__Load__Mapped_ZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args take the whole results array, not just the string, together with
                ' the error and cancellation state.
                RaiseEvent Location__Load__Mapped_ZonesCompleted(Me, New Location__Load__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second argument is named oLoc here rather than oLoc_ID, and in the wrapped style
        ''' that name becomes the XML element name, so this request carries an element called oLoc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Accounts__Disabled", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Accounts__Disabled(ByVal sCode As String, ByVal oLoc As Single) As String
            ' A failed connection or an HTTP error also throws from Invoke, as a SOAP fault does,
            ' so callers of this blocking form must handle exceptions themselves.
            Dim results() As Object = Me.Invoke("Load__Accounts__Disabled", New Object() {sCode, oLoc})
            ' The String return type tells the serializer to read the reply as a string, so index
            ' zero holds a String or Nothing and the cast only changes the static type.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the three-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single)
            Me.Load__Accounts__DisabledAsync(sCode, oLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same request as the blocking form, but the reply arrives later through the completion
        ''' event.
        ''' </summary>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal userState As Object)
            If (Me.Load__Accounts__DisabledOperationCompleted Is Nothing) Then
                Me.Load__Accounts__DisabledOperationCompleted = AddressOf Me.OnLoad__Accounts__DisabledOperationCompleted
            End If
            ' The Single is boxed into a new array on each call, so its value is captured here and
            ' later changes to the caller's variable do not affect the request.
            Me.InvokeAsync("Load__Accounts__Disabled", New Object() {sCode, oLoc}, Me.Load__Accounts__DisabledOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised on the captured context, like the other completion callbacks in this class.
        ''' </summary>
        Private Sub OnLoad__Accounts__DisabledOperationCompleted(ByVal arg As Object)
            ' No handler means the reply is discarded together with any error it carries.
            If (Not (Me.Load__Accounts__DisabledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Accounts__DisabledCompleted(Me, New Load__Accounts__DisabledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here with a single argument, so its request element holds just sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Services", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Services(ByVal sCode As String) As String
            ' A one-element array, because the number of array entries must equal the parameter
            ' count of this method or the framework cannot build the request.
            Dim results() As Object = Me.Invoke("Load__Services", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as state; see the three-argument overload.
        ''' </summary>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String)
            Me.Load__ServicesAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Load__Services in the background with the single sCode value.
        ''' </summary>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Load__ServicesOperationCompleted Is Nothing) Then
                Me.Load__ServicesOperationCompleted = AddressOf Me.OnLoad__ServicesOperationCompleted
            End If
            ' The array again holds only sCode, matching the one parameter of the blocking method
            ' named here.
            Me.InvokeAsync("Load__Services", New Object() {sCode}, Me.Load__ServicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework's completion data into Load__ServicesCompletedEventArgs.
        ''' </summary>
        Private Sub OnLoad__ServicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__ServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error, if any, is forwarded inside the event args rather than thrown, so
                ' handlers must check it before using the reply.
                RaiseEvent Load__ServicesCompleted(Me, New Load__ServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sWhat travels as a plain string element. The proxy puts no limits on its content, and
        ''' XML serialization escapes reserved characters such as &lt; and &amp; so they reach the
        ''' service as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Live_BB__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_BB__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' Values are sent by position: sCode fills the first element and sWhat the second.
            Dim results() As Object = Me.Invoke("Load__Live_BB__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload without user state.
        ''' </summary>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.Load__Live_BB__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Background form of Load__Live_BB__GetData; the reply comes back through
        ''' Load__Live_BB__GetDataCompleted.
        ''' </summary>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Load__Live_BB__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_BB__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_BB__GetDataOperationCompleted
            End If
            ' The name string must stay identical to the blocking method's name, or InvokeAsync
            ' cannot find the attribute that describes this request.
            Me.InvokeAsync("Load__Live_BB__GetData", New Object() {sCode, sWhat}, Me.Load__Live_BB__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the results into Load__Live_BB__GetDataCompletedEventArgs when someone is
        ''' listening.
        ''' </summary>
        Private Sub OnLoad__Live_BB__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_BB__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_BB__GetDataCompleted(Me, New Load__Live_BB__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sLocs is sent as one string element; any structure inside it is for the service to
        ''' interpret, since the proxy passes it on unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sub_Areas__GetHeaders", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetHeaders(ByVal sCode As String, ByVal sLocs As String) As String
            ' Two-element array in declaration order: sCode first, then sLocs.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetHeaders", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Sub_Areas__GetHeadersAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the header request and returns at once; the completion event carries the reply.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Sub_Areas__GetHeadersOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetHeadersOperationCompleted = AddressOf Me.OnSub_Areas__GetHeadersOperationCompleted
            End If
            ' The array positions here must match those in the blocking call above, because both
            ' resolve against the same method.
            Me.InvokeAsync("Sub_Areas__GetHeaders", New Object() {sCode, sLocs}, Me.Sub_Areas__GetHeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Maps the framework's completion data onto Sub_Areas__GetHeadersCompletedEventArgs.
        ''' </summary>
        Private Sub OnSub_Areas__GetHeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetHeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sub_Areas__GetHeadersCompleted(Me, New Sub_Areas__GetHeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second element is named sAreas, so switching a caller from Sub_Areas__GetHeaders to
        ''' this call changes the element name as well as the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sub_Areas__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetData(ByVal sCode As String, ByVal sAreas As String) As String
            ' sAreas is sent in the second position, matching the parameter order declared above.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetData", New Object() {sCode, sAreas})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload without user state.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String)
            Me.Sub_Areas__GetDataAsync(sCode, sAreas, Nothing)
        End Sub
        
        ''' <summary>
        ''' Background form of Sub_Areas__GetData, reusing the blocking method's metadata.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String, ByVal userState As Object)
            If (Me.Sub_Areas__GetDataOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetDataOperationCompleted = AddressOf Me.OnSub_Areas__GetDataOperationCompleted
            End If
            ' The delegate field checked above is passed so the framework knows which callback to
            ' run on completion.
            Me.InvokeAsync("Sub_Areas__GetData", New Object() {sCode, sAreas}, Me.Sub_Areas__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Sub_Areas__GetDataCompleted only when it has a subscriber.
        ''' </summary>
        Private Sub OnSub_Areas__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sub_Areas__GetDataCompleted(Me, New Sub_Areas__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as the header calls, but a distinct SOATorbeRia selects a different server
        ''' operation. When copying, update both the attribute and the name string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Stored__Personnel", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Stored__Personnel(ByVal sCode As String, ByVal sLocs As String) As String
            ' The values are placed by position, so sCode then sLocs must follow the declared
            ' parameter order; VB argument names play no part in building the request.
            Dim results() As Object = Me.Invoke("Load__Stored__Personnel", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub Load__Stored__PersonnelAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Load__Stored__PersonnelAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Load__Stored__Personnel in the background.
        ''' </summary>
        Public Overloads Sub Load__Stored__PersonnelAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Stored__PersonnelOperationCompleted Is Nothing) Then
                Me.Load__Stored__PersonnelOperationCompleted = AddressOf Me.OnLoad__Stored__PersonnelOperationCompleted
            End If
            ' Sends the same two values as the blocking call, so both forms produce the same
            ' request body.
            Me.InvokeAsync("Load__Stored__Personnel", New Object() {sCode, sLocs}, Me.Load__Stored__PersonnelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome into Load__Stored__PersonnelCompletedEventArgs.
        ''' </summary>
        Private Sub OnLoad__Stored__PersonnelOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Stored__PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Stored__PersonnelCompleted(Me, New Load__Stored__PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The proxy treats this call exactly like the _New form below: the same two strings go out
        ''' and one string comes back, so any difference lies in the operation the service runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Personnel__GetHeaders_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' sCode and sLocs are sent in declaration order under their parameter names.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload without user state.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Load__Personnel__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Background form; the reply arrives through Load__Personnel__GetHeaders_SecureCompleted.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Personnel__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_SecureOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_SecureOperationCompleted
            End If
            ' The operation name here must match the blocking method exactly, including the
            ' _Secure suffix, or a different method's metadata would be used.
            Me.InvokeAsync("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the _Secure completion event, not the one for the _New form, so handlers must be
        ''' attached to the matching event.
        ''' </summary>
        Private Sub OnLoad__Personnel__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Personnel__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Personnel__GetHeaders_SecureCompleted(Me, New Load__Personnel__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list as the _Secure form above; only the action and the operation name
        ''' tell the two requests apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Personnel__GetHeaders_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_New(ByVal sCode As String, ByVal sLocs As String) As String
            ' Two-element array, sCode then sLocs.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as state.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Load__Personnel__GetHeaders_NewAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the _New header request in the background.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Personnel__GetHeaders_NewOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_NewOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_NewOperationCompleted
            End If
            ' Resolves against Load__Personnel__GetHeaders_New above for its SOAP metadata.
            Me.InvokeAsync("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards results, error, cancellation and state into the _New event args.
        ''' </summary>
        Private Sub OnLoad__Personnel__GetHeaders_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Personnel__GetHeaders_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Personnel__GetHeaders_NewCompleted(Me, New Load__Personnel__GetHeaders_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sPer_Id is a String while the location arguments above are Single, so this identifier
        ''' goes out as text and is not subject to floating-point rounding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Personnel__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Personnel__GetData_Secure(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' sCode fills the first element and sPer_Id the second.
            Dim results() As Object = Me.Invoke("Personnel__GetData_Secure", New Object() {sCode, sPer_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload without user state.
        ''' </summary>
        Public Overloads Sub Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String)
            Me.Personnel__GetData_SecureAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Background form of Personnel__GetData_Secure.
        ''' </summary>
        Public Overloads Sub Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Personnel__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Personnel__GetData_SecureOperationCompleted = AddressOf Me.OnPersonnel__GetData_SecureOperationCompleted
            End If
            ' Uses the blocking method's attribute and parameter names to build the request.
            Me.InvokeAsync("Personnel__GetData_Secure", New Object() {sCode, sPer_Id}, Me.Personnel__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Personnel__GetData_SecureCompleted only if a handler is attached.
        ''' </summary>
        Private Sub OnPersonnel__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Personnel__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Personnel__GetData_SecureCompleted(Me, New Personnel__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two strings as the _Secure form above and returns a string; the choice of
        ''' method alone decides which server operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Personnel__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Personnel__GetData(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' The reply is read from index zero, as in every blocking call in this class.
            Dim results() As Object = Me.Invoke("Personnel__GetData", New Object() {sCode, sPer_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Personnel__GetDataAsync(ByVal sCode As String, ByVal sPer_Id As String)
            Me.Personnel__GetDataAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts Personnel__GetData in the background.
        ''' </summary>
        Public Overloads Sub Personnel__GetDataAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Personnel__GetDataOperationCompleted Is Nothing) Then
                Me.Personnel__GetDataOperationCompleted = AddressOf Me.OnPersonnel__GetDataOperationCompleted
            End If
            ' Sends sCode and sPer_Id in the same order as the blocking method.
            Me.InvokeAsync("Personnel__GetData", New Object() {sCode, sPer_Id}, Me.Personnel__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion data into Personnel__GetDataCompletedEventArgs.
        ''' </summary>
        Private Sub OnPersonnel__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Personnel__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Personnel__GetDataCompleted(Me, New Personnel__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Account headers are requested with the same pair of strings as the personnel headers,
        ''' and the action string is what routes the request to the account operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounts__GetHeaders_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' sCode then sLocs, by position.
            Dim results() As Object = Me.Invoke("Accounts__GetHeaders_Secure", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload without user state.
        ''' </summary>
        Public Overloads Sub Accounts__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Accounts__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Background form of Accounts__GetHeaders_Secure.
        ''' </summary>
        Public Overloads Sub Accounts__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Accounts__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Accounts__GetHeaders_SecureOperationCompleted = AddressOf Me.OnAccounts__GetHeaders_SecureOperationCompleted
            End If
            ' Resolves against Accounts__GetHeaders_Secure above for its SOAP metadata.
            Me.InvokeAsync("Accounts__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Accounts__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the _Secure account event when a handler is attached; otherwise the reply is
        ''' discarded.
        ''' </summary>
        Private Sub OnAccounts__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Accounts__GetHeaders_SecureCompleted(Me, New Accounts__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same inputs and output as the _Secure account call above; only the action and the
        ''' operation name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounts__GetHeaders", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetHeaders(ByVal sCode As String, ByVal sLocs As String) As String
            ' Two-element array in declaration order, with the reply taken from index zero.
            Dim results() As Object = Me.Invoke("Accounts__GetHeaders", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub Accounts__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Accounts__GetHeadersAsync(sCode, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Accounts__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Lazily stores the completion callback, as every other asynchronous call here does.
            If (Me.Accounts__GetHeadersOperationCompleted Is Nothing) Then
                Me.Accounts__GetHeadersOperationCompleted = AddressOf Me.OnAccounts__GetHeadersOperationCompleted
            End If
            ' Starts Accounts__GetHeaders without blocking, using the blocking method's attribute
            ' to build the request.
            Me.InvokeAsync("Accounts__GetHeaders", New Object() {sCode, sLocs}, Me.Accounts__GetHeadersOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
