' Exposes remote SOAP operations on the Service1 client in two forms: a blocking method that
' returns the service's string reply, and an Async overload pair that reports back through an
' event. A blocking method passes its arguments to the inherited Invoke and casts the first result
' to String. An Async overload does three things. It stores a completion delegate in a
' per-operation field the first time it runs, then passes the arguments to InvokeAsync. When the
' call ends, the matching private On...OperationCompleted handler unpacks InvokeCompletedEventArgs
' and raises that operation's Completed event. Option Strict Off permits implicit narrowing and
' late binding, but every cast here is already written out with CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String, ByVal userState As Object)
            ' The completion delegate is built on the first asynchronous call and kept in its
            ' field. Later calls reuse that one delegate instead of creating a new one each time,
            ' and it always points at the same handler.
            If (Me.Location__Update__Mapped_ZonesOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so calls started on this client
                ' are always reported through this same object's event.
                Me.Location__Update__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Update__Mapped_ZonesOperationCompleted
            End If
            ' InvokeAsync matches the array by position against the parameters of the method named
            ' by the string, so sCode, oLoc_ID and sData must keep that method's order. The call
            ' returns at once; the reply, a fault or a cancellation later reaches the delegate
            ' together with userState.
            Me.InvokeAsync("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData}, Me.Location__Update__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished asynchronous call of this operation, whether it succeeded,
        ''' failed or was cancelled. The base class posts it through the synchronization context
        ''' captured when the call began, so a UI caller gets the event on its own thread.
        ''' </summary>
        Private Sub OnLocation__Update__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            ' Location__Update__Mapped_ZonesCompletedEvent is the hidden backing field Visual
            ' Basic creates for the event. It is Nothing while no handler is attached, and then
            ' the outcome is dropped without building event arguments.
            If (Not (Me.Location__Update__Mapped_ZonesCompletedEvent) Is Nothing) Then
                ' The callback signature carries only Object, so the cast is needed. The base
                ' class supplies InvokeCompletedEventArgs here, and any other type would throw
                ' InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation's own
                ' event-argument type. A handler can then check Error and Cancelled before reading
                ' the reply, and can tell concurrent calls apart by UserState.
                RaiseEvent Location__Update__Mapped_ZonesCompleted(Me, New Location__Update__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Location__Load__Mapped_Zones", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Load__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single) As String
            ' Blocks the calling thread until the service replies. With Literal use and Wrapped
            ' style, the request body is one element named after the operation, with one child per
            ' parameter named after that parameter. Renaming sCode or oLoc_ID here therefore
            ' changes what the service receives. A SOAP fault surfaces as a SoapException thrown
            ' from Invoke.
            Dim results() As Object = Me.Invoke("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID})
            ' Index 0 holds the return value; in wrapped replies any out values would follow it.
            ' If the reply carries no value, results(0) is Nothing and the returned string is
            ' Nothing, not an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single)
            ' Forwards with userState Nothing, so the completed event cannot tell this call apart
            ' from other calls of the same operation. Use the three-argument overload when several
            ' may be running.
            Me.Location__Load__Mapped_ZonesAsync(sCode, oLoc_ID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal userState As Object)
            ' The guard tests only for Nothing, so after the first call it is skipped and the
            ' cached delegate is reused for every later call.
            If (Me.Location__Load__Mapped_ZonesOperationCompleted Is Nothing) Then
                Me.Location__Load__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Load__Mapped_ZonesOperationCompleted
            End If
            ' oLoc_ID is a Single, so the value sent is a 32-bit float, not an integer. Whole
            ' numbers are exact only up to 16,777,216; for example, 16,777,217 becomes 16,777,216
            ' before it is sent.
            Me.InvokeAsync("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID}, Me.Location__Load__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        Private Sub OnLocation__Load__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            ' The handler check happens only when the call completes, not when it starts. A
            ' handler attached to Location__Load__Mapped_ZonesCompleted after the call begins
            ' still receives the result if it is attached before the reply arrives.
            If (Not (Me.Location__Load__Mapped_ZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-argument object is built for each completed call, so handlers never
                ' share one instance between calls.
                RaiseEvent Location__Load__Mapped_ZonesCompleted(Me, New Location__Load__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Accounts__Disabled", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Accounts__Disabled(ByVal sCode As String, ByVal oLoc As Single) As String
            ' Sends the same shape of request as Location__Load__Mapped_Zones, but the second
            ' element is named oLoc, after this parameter, not oLoc_ID. oLoc is also a Single,
            ' with the same limit on exact whole numbers.
            Dim results() As Object = Me.Invoke("Load__Accounts__Disabled", New Object() {sCode, oLoc})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single)
            ' Passes Nothing as userState; the three-argument overload below does the actual work.
            Me.Load__Accounts__DisabledAsync(sCode, oLoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal userState As Object)
            If (Me.Load__Accounts__DisabledOperationCompleted Is Nothing) Then
                Me.Load__Accounts__DisabledOperationCompleted = AddressOf Me.OnLoad__Accounts__DisabledOperationCompleted
            End If
            ' Each operation has its own completion field and handler, so calls to different
            ' operations can overlap without their results being mixed. Only UserState tells apart
            ' overlapping calls of the same operation.
            Me.InvokeAsync("Load__Accounts__Disabled", New Object() {sCode, oLoc}, Me.Load__Accounts__DisabledOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Accounts__DisabledOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: with no subscriber to
            ' Load__Accounts__DisabledCompleted, the reply of an asynchronous call is discarded.
            If (Not (Me.Load__Accounts__DisabledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Accounts__DisabledCompleted(Me, New Load__Accounts__DisabledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Services", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Services(ByVal sCode As String) As String
            ' The only operation in this group that takes a single argument. The wrapped request
            ' holds just the sCode element, and the reply is still read from index 0.
            Dim results() As Object = Me.Invoke("Load__Services", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String)
            ' Forwards with a Nothing user state, exactly like the other two-argument forwarders.
            Me.Load__ServicesAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Load__ServicesOperationCompleted Is Nothing) Then
                Me.Load__ServicesOperationCompleted = AddressOf Me.OnLoad__ServicesOperationCompleted
            End If
            ' The one-element array must still match the parameter list of Load__Services. Adding
            ' a parameter there means adding it here and in the blocking call.
            Me.InvokeAsync("Load__Services", New Object() {sCode}, Me.Load__ServicesOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__ServicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__ServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Load__ServicesCompletedEventArgs receives the raw Results array; reading the
                ' string from it is left to that type.
                RaiseEvent Load__ServicesCompleted(Me, New Load__ServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Live_BB__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_BB__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' sWhat is sent as given, with no checking on this side. No method in this class
            ' parses a reply, so callers get the service's string exactly as returned.
            Dim results() As Object = Me.Invoke("Load__Live_BB__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Same forwarding as the other short overloads, with userState Nothing.
            Me.Load__Live_BB__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Load__Live_BB__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_BB__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_BB__GetDataOperationCompleted
            End If
            ' The arguments are placed in the array in declaration order, sCode then sWhat,
            ' matching the blocking call above.
            Me.InvokeAsync("Load__Live_BB__GetData", New Object() {sCode, sWhat}, Me.Load__Live_BB__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Live_BB__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_BB__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When the call failed, invokeArgs.Error holds the exception. It is passed on
                ' inside the event arguments, not thrown here.
                RaiseEvent Load__Live_BB__GetDataCompleted(Me, New Load__Live_BB__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sub_Areas__GetHeaders", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetHeaders(ByVal sCode As String, ByVal sLocs As String) As String
            ' Each operation here is an independent request. Between Sub_Areas__GetHeaders and
            ' Sub_Areas__GetData, the class keeps no state other than the cached completion
            ' delegates.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetHeaders", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with a Nothing user state.
            Me.Sub_Areas__GetHeadersAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Sub_Areas__GetHeadersOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetHeadersOperationCompleted = AddressOf Me.OnSub_Areas__GetHeadersOperationCompleted
            End If
            ' The cached delegate and InvokeAsync call follow the same steps as every other Async
            ' overload here.
            Me.InvokeAsync("Sub_Areas__GetHeaders", New Object() {sCode, sLocs}, Me.Sub_Areas__GetHeadersOperationCompleted, userState)
        End Sub
        
        Private Sub OnSub_Areas__GetHeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetHeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised from the base class's completion path, so a handler that
                ' runs a long time delays the thread that delivers the completion.
                RaiseEvent Sub_Areas__GetHeadersCompleted(Me, New Sub_Areas__GetHeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Sub_Areas__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetData(ByVal sCode As String, ByVal sAreas As String) As String
            ' Same request shape as Sub_Areas__GetHeaders, but the second child element is named
            ' sAreas, after this parameter.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetData", New Object() {sCode, sAreas})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String)
            ' Forwards with userState Nothing.
            Me.Sub_Areas__GetDataAsync(sCode, sAreas, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String, ByVal userState As Object)
            If (Me.Sub_Areas__GetDataOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetDataOperationCompleted = AddressOf Me.OnSub_Areas__GetDataOperationCompleted
            End If
            ' Sub_Areas__GetDataOperationCompleted is kept apart from the headers operation's
            ' field, so a GetHeaders call and a GetData call may be in flight together.
            Me.InvokeAsync("Sub_Areas__GetData", New Object() {sCode, sAreas}, Me.Sub_Areas__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnSub_Areas__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is copied through along with Error, so a handler can tell a cancelled
                ' call from a failed one.
                RaiseEvent Sub_Areas__GetDataCompleted(Me, New Sub_Areas__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Stored__Personnel", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Stored__Personnel(ByVal sCode As String, ByVal sLocs As String) As String
            ' Takes the same two string arguments as the personnel header operations. Only the
            ' operation name and SOAPAction differ, so calling the wrong method reaches a
            ' different server operation with no error on this side.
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
            If (Me.Load__Stored__PersonnelOperationCompleted Is Nothing) Then
                Me.Load__Stored__PersonnelOperationCompleted = AddressOf Me.OnLoad__Stored__PersonnelOperationCompleted
            End If
            ' The argument order sCode, sLocs matches the blocking Load__Stored__Personnel call.
            Me.InvokeAsync("Load__Stored__Personnel", New Object() {sCode, sLocs}, Me.Load__Stored__PersonnelOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Stored__PersonnelOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Stored__PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As in the other handlers, arg is always InvokeCompletedEventArgs from the base
                ' class, and its four fields are passed on unchanged.
                RaiseEvent Load__Stored__PersonnelCompleted(Me, New Load__Stored__PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Personnel__GetHeaders_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' Load__Personnel__GetHeaders_Secure and Load__Personnel__GetHeaders_New take
            ' identical arguments. The operation name alone, in both the SOAPAction and the
            ' wrapper element, selects which one the service runs.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with userState Nothing.
            Me.Load__Personnel__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Personnel__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_SecureOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_SecureOperationCompleted
            End If
            ' The name string must match this method family exactly, including the _Secure suffix,
            ' or the lookup of the operation fails.
            Me.InvokeAsync("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Personnel__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Personnel__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Personnel__GetHeaders_SecureCompleted(Me, New Load__Personnel__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Personnel__GetHeaders_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_New(ByVal sCode As String, ByVal sLocs As String) As String
            ' Same request shape as the _Secure variant above; only the operation name and
            ' namespace-qualified action differ.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with a Nothing user state.
            Me.Load__Personnel__GetHeaders_NewAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Personnel__GetHeaders_NewOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_NewOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_NewOperationCompleted
            End If
            ' Shares no state with the _Secure variant; each keeps its own completion field and
            ' event.
            Me.InvokeAsync("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Personnel__GetHeaders_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Personnel__GetHeaders_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion builds Load__Personnel__GetHeaders_NewCompletedEventArgs, a different
                ' type from the _Secure variant's, so handlers for the two cannot be mixed.
                RaiseEvent Load__Personnel__GetHeaders_NewCompleted(Me, New Load__Personnel__GetHeaders_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Personnel__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Personnel__GetData_Secure(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' sPer_Id is a String, unlike the Single location arguments above. It is sent as text,
            ' with no numeric conversion.
            Dim results() As Object = Me.Invoke("Personnel__GetData_Secure", New Object() {sCode, sPer_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String)
            ' Forwards with userState Nothing.
            Me.Personnel__GetData_SecureAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Personnel__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Personnel__GetData_SecureOperationCompleted = AddressOf Me.OnPersonnel__GetData_SecureOperationCompleted
            End If
            ' Arguments go in the order sCode, sPer_Id, matching the blocking
            ' Personnel__GetData_Secure call.
            Me.InvokeAsync("Personnel__GetData_Secure", New Object() {sCode, sPer_Id}, Me.Personnel__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnPersonnel__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Personnel__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled reach the handler unchanged; nothing here retries or
                ' reissues a failed call.
                RaiseEvent Personnel__GetData_SecureCompleted(Me, New Personnel__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Personnel__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Personnel__GetData(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' Same arguments as Personnel__GetData_Secure; only the operation name selects which
            ' server operation runs.
            Dim results() As Object = Me.Invoke("Personnel__GetData", New Object() {sCode, sPer_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Personnel__GetDataAsync(ByVal sCode As String, ByVal sPer_Id As String)
            ' Forwards with a Nothing user state.
            Me.Personnel__GetDataAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Personnel__GetDataAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Personnel__GetDataOperationCompleted Is Nothing) Then
                Me.Personnel__GetDataOperationCompleted = AddressOf Me.OnPersonnel__GetDataOperationCompleted
            End If
            ' Uses its own completion field, so it may overlap with a Personnel__GetData_Secure
            ' call.
            Me.InvokeAsync("Personnel__GetData", New Object() {sCode, sPer_Id}, Me.Personnel__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnPersonnel__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Personnel__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Personnel__GetDataCompleted only when that event has at least one handler
                ' attached.
                RaiseEvent Personnel__GetDataCompleted(Me, New Personnel__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounts__GetHeaders_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' Same argument pair as the personnel header operations. The wrapper element here is
            ' Accounts__GetHeaders_Secure, and the reply is returned as an unparsed string.
            Dim results() As Object = Me.Invoke("Accounts__GetHeaders_Secure", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with userState Nothing.
            Me.Accounts__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Accounts__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Accounts__GetHeaders_SecureOperationCompleted = AddressOf Me.OnAccounts__GetHeaders_SecureOperationCompleted
            End If
            ' The completion is sent to OnAccounts__GetHeaders_SecureOperationCompleted through
            ' the cached delegate.
            Me.InvokeAsync("Accounts__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Accounts__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccounts__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As elsewhere, the event arguments are built only after the handler check passes.
                RaiseEvent Accounts__GetHeaders_SecureCompleted(Me, New Accounts__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Accounts__GetHeaders", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetHeaders(ByVal sCode As String, ByVal sLocs As String) As String
            ' Same request as Accounts__GetHeaders_Secure apart from the operation name and
            ' SOAPAction.
            Dim results() As Object = Me.Invoke("Accounts__GetHeaders", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Accounts__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String)
            ' Forwards with a Nothing user state.
            Me.Accounts__GetHeadersAsync(sCode, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Accounts__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            ' Accounts__GetHeadersOperationCompleted is filled on first use and is separate from
            ' the _Secure variant's field.
            If (Me.Accounts__GetHeadersOperationCompleted Is Nothing) Then
                Me.Accounts__GetHeadersOperationCompleted = AddressOf Me.OnAccounts__GetHeadersOperationCompleted
            End If
            ' This call and an Accounts__GetHeaders_Secure call may run at the same time, and each
            ' reports through its own completion path.
            Me.InvokeAsync("Accounts__GetHeaders", New Object() {sCode, sLocs}, Me.Accounts__GetHeadersOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
