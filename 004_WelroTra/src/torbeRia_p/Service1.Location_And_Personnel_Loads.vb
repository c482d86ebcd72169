' Acts as the client side of a set of remote SOAP operations for maps, locations, mapped zones,
' contact numbers, services, sub-areas and personnel, built on SoapHttpClientProtocol. Each
' operation follows one pattern. A blocking function packs its arguments into an object array in
' declared order, calls Invoke with the operation name and casts the first result. Two Async
' overloads start the same request through InvokeAsync, and a private callback turns the
' completion data into a typed event. Every operation shown takes sCode as its first argument, and
' each callback delegate is created on first async use and then reused.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous Load__Map request finishes. InvokeAsync hands it the
        ''' completion data as a plain Object, so it must be cast before the results, error,
        ''' cancellation flag and user state can be copied into the typed event arguments.
        ''' </summary>
        Private Sub OnLoad__MapOperationCompleted(ByVal arg As Object)
            ' Load__Map__CompletedEvent is the hidden field Visual Basic keeps behind the
            ' Load__MapCompleted event. When no handler is attached it is Nothing, so the cast and
            ' the allocation are skipped and the finished response is dropped without notice.
            If (Not (Me.Load__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged. A handler must check
                ' Error before it trusts Results, and it can tell overlapping calls apart only by
                ' the userState it supplied when the call started.
                RaiseEvent Load__MapCompleted(Me, New Load__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces must match the service contract
        ''' exactly. Wrapped places all three parameters inside one element named after the
        ''' operation, and Literal sends them as plain XML without encoding type attributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Save__Map", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Save__Map(ByVal sCode As String, ByVal sMap As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bMap() As Byte) As Boolean
            ' Invoke looks up this method's attribute by the name given, so the string must match
            ' the function's own name. The array order sCode, sMap, bMap becomes the element order
            ' in the request. bMap travels as base64 text because of its base64Binary data type.
            ' The call blocks until the reply arrives or the proxy's Timeout expires, and a SOAP
            ' fault surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("Save__Map", New Object() {sCode, sMap, bMap})
            ' Invoke returns the return value first, followed by any out parameters. This
            ' operation has no out parameters, so index 0 holds the whole reply, unboxed here to
            ' Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte)
            ' Passing Nothing as the user state means a completion handler cannot tell this call
            ' apart from another Save__Map call that is running at the same time.
            Me.Save__MapAsync(sCode, sMap, bMap, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte, ByVal userState As Object)
            ' The callback delegate is built on the first async call and kept on the instance.
            ' Later calls reuse it instead of allocating a new delegate each time.
            If (Me.Save__MapOperationCompleted Is Nothing) Then
                Me.Save__MapOperationCompleted = AddressOf Me.OnSave__MapOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply is deserialized later, and the callback is
            ' posted through the synchronization context captured for this call, so on a UI thread
            ' the completion event fires back on that thread.
            Me.InvokeAsync("Save__Map", New Object() {sCode, sMap, bMap}, Me.Save__MapOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repackages the generic completion data as Save__MapCompletedEventArgs. Its Results array
        ''' carries the Boolean reply at index 0 when no error occurred.
        ''' </summary>
        Private Sub OnSave__MapOperationCompleted(ByVal arg As Object)
            ' With no Save__MapCompleted handler attached, the reply to an async save is
            ' discarded, including any error it carried.
            If (Not (Me.Save__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Save__MapCompleted(Me, New Save__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding style as the map operations, but with a single sCode parameter, so the
        ''' wrapped request element has one child.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Location_List", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Location_List(ByVal sCode As String) As String
            ' Blocks like the other synchronous calls. The one-element array must stay in step
            ' with the function's parameter list, because Invoke serializes parameters by
            ' position.
            Dim results() As Object = Me.Invoke("Load__Location_List", New Object() {sCode})
            ' The reply's first element is the string return value. Any structure inside that
            ' string is left for the caller to interpret.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String)
            ' Delegates to the fuller overload with no user state, for callers that start only one
            ' location-list request at a time.
            Me.Load__Location_ListAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String, ByVal userState As Object)
            ' Creates the callback on first use so that every later Load__Location_ListAsync call
            ' shares one delegate instance.
            If (Me.Load__Location_ListOperationCompleted Is Nothing) Then
                Me.Load__Location_ListOperationCompleted = AddressOf Me.OnLoad__Location_ListOperationCompleted
            End If
            ' The argument array here must match the synchronous version, because both send the
            ' same Load__Location_List request.
            Me.InvokeAsync("Load__Location_List", New Object() {sCode}, Me.Load__Location_ListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion data into Load__Location_ListCompletedEventArgs so that handlers
        ''' receive a typed event instead of raw InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnLoad__Location_ListOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Location_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Location_ListCompleted(Me, New Load__Location_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares the Load__Locations__GetData_Secure action. It shares its parameter shape with
        ''' Load__Locations__GetData, and only the action and operation name decide which server
        ''' operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Locations__GetData_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            ' sCode and sWhat are sent in that order as two child elements of the wrapped request.
            ' Swapping them in the array would swap their values on the wire.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData_Secure", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with a Nothing user state. The completed event still fires, but its
            ' UserState will be Nothing.
            Me.Load__Locations__GetData_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The delegate is created lazily, so its field is Nothing until the first asynchronous
            ' call of this operation.
            If (Me.Load__Locations__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Locations__GetData_SecureOperationCompleted
            End If
            ' Starts the secure variant without blocking. The result is delivered only through the
            ' Load__Locations__GetData_SecureCompleted event.
            Me.InvokeAsync("Load__Locations__GetData_Secure", New Object() {sCode, sWhat}, Me.Load__Locations__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the secure variant's own completion event, kept separate from the one for
        ''' Load__Locations__GetData, so handlers for one never see the other's replies.
        ''' </summary>
        Private Sub OnLoad__Locations__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Locations__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetData_SecureCompleted(Me, New Load__Locations__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two string parameters as the secure variant but a different SOAP action. Changing
        ''' only this attribute would route the call to the other server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Locations__GetData", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' Invoke reads this method's attribute to build the request, so renaming the function
            ' without changing the string breaks the lookup.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Convenience overload without user state.
            Me.Load__Locations__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Lazily wires OnLoad__Locations__GetDataOperationCompleted as the completion callback
            ' for this operation.
            If (Me.Load__Locations__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetDataOperationCompleted = AddressOf Me.OnLoad__Locations__GetDataOperationCompleted
            End If
            ' Sends the same two-element array as the blocking call, asynchronously.
            Me.InvokeAsync("Load__Locations__GetData", New Object() {sCode, sWhat}, Me.Load__Locations__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Maps the completion data onto Load__Locations__GetDataCompletedEventArgs. The string
        ''' reply is at index 0 of Results when Error is Nothing.
        ''' </summary>
        Private Sub OnLoad__Locations__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Locations__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetDataCompleted(Me, New Load__Locations__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares the update action for mapped zones. Its reply is a Boolean, like Save__Map.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Location__Update__Mapped_Zones", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Update__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String) As Boolean
            ' oLoc_ID is a Single and is serialized as an XML float. Whole numbers are exact only
            ' up to 16,777,216; for example, 16,777,217 is rounded to 16,777,216 before it is
            ' sent. sData goes as a plain string element after it.
            Dim results() As Object = Me.Invoke("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData})
            ' Unboxes the first reply element to Boolean. No out parameters are declared, so
            ' Results has one element.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String)
            ' Forwards with Nothing as user state, so overlapping zone updates cannot be told
            ' apart in the completed event.
            Me.Location__Update__Mapped_ZonesAsync(sCode, oLoc_ID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String, ByVal userState As Object)
            ' Creates the zone-update callback on the first asynchronous call only.
            If (Me.Location__Update__Mapped_ZonesOperationCompleted Is Nothing) Then
                Me.Location__Update__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Update__Mapped_ZonesOperationCompleted
            End If
            ' Passes the identical three-element array used by the blocking call, so both paths
            ' send the same request body.
            Me.InvokeAsync("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData}, Me.Location__Update__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds Location__Update__Mapped_ZonesCompletedEventArgs from the completion data. The
        ''' Boolean outcome is reachable only through its Results.
        ''' </summary>
        Private Sub OnLocation__Update__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Location__Update__Mapped_ZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Location__Update__Mapped_ZonesCompleted(Me, New Location__Update__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares the contact-number operation. Its return value, not a parameter, carries the
        ''' base64Binary data type, so the reply element is decoded from base64 text into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Location__Load__Contact_Numbers", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Load__Contact_Numbers(ByVal sCode As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Only sCode is sent. Location and other filters, if any, are not part of this
            ' request.
            Dim results() As Object = Me.Invoke("Location__Load__Contact_Numbers", New Object() {sCode})
            ' The serializer has already decoded the base64 text into a byte array by the time
            ' Invoke returns, so the cast only changes the static type.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Load__Contact_NumbersAsync(ByVal sCode As String)
            ' Overload without user state for the contact-number request.
            Me.Location__Load__Contact_NumbersAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Location__Load__Contact_NumbersAsync(ByVal sCode As String, ByVal userState As Object)
            ' One delegate instance is created for all Location__Load__Contact_NumbersAsync calls
            ' on this proxy.
            If (Me.Location__Load__Contact_NumbersOperationCompleted Is Nothing) Then
                Me.Location__Load__Contact_NumbersOperationCompleted = AddressOf Me.OnLocation__Load__Contact_NumbersOperationCompleted
            End If
            ' The byte array reply arrives later through Location__Load__Contact_NumbersCompleted,
            ' not as a return value.
            Me.InvokeAsync("Location__Load__Contact_Numbers", New Object() {sCode}, Me.Location__Load__Contact_NumbersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion data, whose Results hold the decoded byte array, into the typed
        ''' contact-number event arguments.
        ''' </summary>
        Private Sub OnLocation__Load__Contact_NumbersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Location__Load__Contact_NumbersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Location__Load__Contact_NumbersCompleted(Me, New Location__Load__Contact_NumbersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Read counterpart of Location__Update__Mapped_Zones. It takes the same Single location
        ''' ID, so the same float precision limit applies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Location__Load__Mapped_Zones", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Load__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single) As String
            ' sCode and oLoc_ID are sent in that order. oLoc_ID is boxed into the Object array
            ' before serialization.
            Dim results() As Object = Me.Invoke("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID})
            ' Returns the zone data as a string. Its format is set by the service, not by this
            ' proxy.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single)
            ' Forwards with no user state.
            Me.Location__Load__Mapped_ZonesAsync(sCode, oLoc_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal userState As Object)
            ' Lazily assigns the mapped-zones load callback.
            If (Me.Location__Load__Mapped_ZonesOperationCompleted Is Nothing) Then
                Me.Location__Load__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Load__Mapped_ZonesOperationCompleted
            End If
            ' Starts the same request as the blocking version without waiting for the reply.
            Me.InvokeAsync("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID}, Me.Location__Load__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Location__Load__Mapped_ZonesCompleted only when a handler is attached, passing
        ''' the error and cancellation state through unchanged.
        ''' </summary>
        Private Sub OnLocation__Load__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Location__Load__Mapped_ZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Location__Load__Mapped_ZonesCompleted(Me, New Location__Load__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares Load__Accounts__Disabled. Its second parameter, oLoc, is also a Single and
        ''' carries the same float precision limit as oLoc_ID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Accounts__Disabled", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Accounts__Disabled(ByVal sCode As String, ByVal oLoc As Single) As String
            ' The parameter is named oLoc here, and with Wrapped style that name becomes the
            ' element name in the request, so it must match what the service expects.
            Dim results() As Object = Me.Invoke("Load__Accounts__Disabled", New Object() {sCode, oLoc})
            ' Casts the single reply element to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single)
            ' Overload without user state for the disabled-accounts query.
            Me.Load__Accounts__DisabledAsync(sCode, oLoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal userState As Object)
            ' The delegate field stays Nothing until the first async call of this operation.
            If (Me.Load__Accounts__DisabledOperationCompleted Is Nothing) Then
                Me.Load__Accounts__DisabledOperationCompleted = AddressOf Me.OnLoad__Accounts__DisabledOperationCompleted
            End If
            ' Sends sCode and oLoc asynchronously in declared order.
            Me.InvokeAsync("Load__Accounts__Disabled", New Object() {sCode, oLoc}, Me.Load__Accounts__DisabledOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds Load__Accounts__DisabledCompletedEventArgs from the completion data for any
        ''' attached handlers.
        ''' </summary>
        Private Sub OnLoad__Accounts__DisabledOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Accounts__DisabledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Accounts__DisabledCompleted(Me, New Load__Accounts__DisabledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares Load__Services, which like Load__Location_List takes only sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Services", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Services(ByVal sCode As String) As String
            ' Single-parameter request. The reply is read from index 0.
            Dim results() As Object = Me.Invoke("Load__Services", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String)
            ' Forwards with a Nothing user state.
            Me.Load__ServicesAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String, ByVal userState As Object)
            ' Creates the services callback once and reuses it.
            If (Me.Load__ServicesOperationCompleted Is Nothing) Then
                Me.Load__ServicesOperationCompleted = AddressOf Me.OnLoad__ServicesOperationCompleted
            End If
            ' Starts the services request without blocking the caller.
            Me.InvokeAsync("Load__Services", New Object() {sCode}, Me.Load__ServicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion data into the typed services event. It does nothing when no
        ''' handler is attached.
        ''' </summary>
        Private Sub OnLoad__ServicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__ServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__ServicesCompleted(Me, New Load__ServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares Load__Live_BB__GetData, which has the same sCode and sWhat shape as the
        ''' location GetData operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Live_BB__GetData", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_BB__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' Both strings are sent as wrapped elements in the order given.
            Dim results() As Object = Me.Invoke("Load__Live_BB__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Convenience overload; the completed event's UserState will be Nothing.
            Me.Load__Live_BB__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Lazily wires the callback for this operation.
            If (Me.Load__Live_BB__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_BB__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_BB__GetDataOperationCompleted
            End If
            ' Asynchronous form of the same two-argument request.
            Me.InvokeAsync("Load__Live_BB__GetData", New Object() {sCode, sWhat}, Me.Load__Live_BB__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repackages the completion data as Load__Live_BB__GetDataCompletedEventArgs.
        ''' </summary>
        Private Sub OnLoad__Live_BB__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_BB__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_BB__GetDataCompleted(Me, New Load__Live_BB__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares Sub_Areas__GetHeaders. sLocs is a single string, so any list of locations must
        ''' already be packed into it by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Sub_Areas__GetHeaders", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetHeaders(ByVal sCode As String, ByVal sLocs As String) As String
            ' sCode and sLocs are sent in that order, and the reply string is read from index 0
            ' below.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetHeaders", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with no user state.
            Me.Sub_Areas__GetHeadersAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Builds the sub-area headers callback on first use.
            If (Me.Sub_Areas__GetHeadersOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetHeadersOperationCompleted = AddressOf Me.OnSub_Areas__GetHeadersOperationCompleted
            End If
            ' Starts the headers request asynchronously with the same arguments as the blocking
            ' form.
            Me.InvokeAsync("Sub_Areas__GetHeaders", New Object() {sCode, sLocs}, Me.Sub_Areas__GetHeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Sub_Areas__GetHeadersCompleted with the reply, error, cancellation flag and user
        ''' state.
        ''' </summary>
        Private Sub OnSub_Areas__GetHeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetHeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sub_Areas__GetHeadersCompleted(Me, New Sub_Areas__GetHeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares Sub_Areas__GetData. Its second parameter is named sAreas, and that name becomes
        ''' the request element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Sub_Areas__GetData", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetData(ByVal sCode As String, ByVal sAreas As String) As String
            ' The request carries sCode and sAreas. A caller typically pairs it with
            ' Sub_Areas__GetHeaders only through the strings it passes.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetData", New Object() {sCode, sAreas})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String)
            ' Overload without user state.
            Me.Sub_Areas__GetDataAsync(sCode, sAreas, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String, ByVal userState As Object)
            ' The delegate is created once per proxy instance.
            If (Me.Sub_Areas__GetDataOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetDataOperationCompleted = AddressOf Me.OnSub_Areas__GetDataOperationCompleted
            End If
            ' Asynchronous form of the sub-area data request.
            Me.InvokeAsync("Sub_Areas__GetData", New Object() {sCode, sAreas}, Me.Sub_Areas__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the sub-area data reply through its own typed completion event.
        ''' </summary>
        Private Sub OnSub_Areas__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Sub_Areas__GetDataCompleted(Me, New Sub_Areas__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares Load__Stored__Personnel, which takes sCode and a packed sLocs string like the
        ''' sub-area headers call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Stored__Personnel", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Stored__Personnel(ByVal sCode As String, ByVal sLocs As String) As String
            ' Blocking call; the order of sCode and sLocs in the array fixes their order in the
            ' request.
            Dim results() As Object = Me.Invoke("Load__Stored__Personnel", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Stored__PersonnelAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with a Nothing user state.
            Me.Load__Stored__PersonnelAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Stored__PersonnelAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Lazily assigns the stored-personnel callback.
            If (Me.Load__Stored__PersonnelOperationCompleted Is Nothing) Then
                Me.Load__Stored__PersonnelOperationCompleted = AddressOf Me.OnLoad__Stored__PersonnelOperationCompleted
            End If
            ' Starts the stored-personnel request asynchronously.
            Me.InvokeAsync("Load__Stored__Personnel", New Object() {sCode, sLocs}, Me.Load__Stored__PersonnelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion data into Load__Stored__PersonnelCompletedEventArgs for attached
        ''' handlers.
        ''' </summary>
        Private Sub OnLoad__Stored__PersonnelOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Stored__PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Stored__PersonnelCompleted(Me, New Load__Stored__PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares the secure personnel-headers action. It has the same signature as
        ''' Load__Personnel__GetHeaders_New, and only the action and name separate them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Personnel__GetHeaders_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' Sends sCode and sLocs and blocks until the reply or a SOAP fault arrives.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Overload without user state.
            Me.Load__Personnel__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Creates the callback for the secure headers operation on first async use.
            If (Me.Load__Personnel__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_SecureOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_SecureOperationCompleted
            End If
            ' Asynchronous form of the secure headers request.
            Me.InvokeAsync("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Load__Personnel__GetHeaders_SecureCompleted, which is kept separate from the
        ''' event for the _New variant.
        ''' </summary>
        Private Sub OnLoad__Personnel__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Personnel__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Personnel__GetHeaders_SecureCompleted(Me, New Load__Personnel__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declares Load__Personnel__GetHeaders_New. The argument shape is the same as the secure
        ''' variant, but the action URI sends it to a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Personnel__GetHeaders_New", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_New(ByVal sCode As String, ByVal sLocs As String) As String
            ' Invoke matches this name against the method's attribute, so the string and the
            ' function name must stay identical.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with no user state.
            Me.Load__Personnel__GetHeaders_NewAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' The delegate field is filled on the first async call and reused for later calls.
            If (Me.Load__Personnel__GetHeaders_NewOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_NewOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_NewOperationCompleted
            End If
            ' Starts the request. Its result reaches callers only through
            ' OnLoad__Personnel__GetHeaders_NewOperationCompleted and the event that callback
            ' raises.
            Me.InvokeAsync("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_NewOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
