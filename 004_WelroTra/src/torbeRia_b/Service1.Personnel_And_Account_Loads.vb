' Client-side SOAP calls for remote operations that load zones, accounts, services, sub-areas and
' personnel, each sending a string sCode and at most one more value. Each operation has a blocking
' function that calls Invoke and casts element 0 of the reply to String, and Async overloads that
' call InvokeAsync and return at once. Each operation keeps its own completion delegate field,
' created on first use and reused by later calls. When a call finishes, the base class calls that
' delegate with InvokeCompletedEventArgs, and the delegate raises the matching Completed event
' with the results, error, cancel flag and caller's userState. The short Async overloads pass
' Nothing as userState.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the remote call without blocking and returns at once, so no value comes back
        ''' here. The outcome arrives later through the Location__Load__Mapped_ZonesCompleted event.
        ''' userState is handed back unchanged in the event args so a caller can tell overlapping
        ''' calls apart, and it is also the token CancelAsync takes to cancel this call.
        ''' </summary>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal userState As Object)
            ' The completion delegate is built on the first async call and reused by every later
            ' one. If two threads reach this check together, both assign a delegate to the same
            ' handler, so either assignment behaves alike.
            If (Me.Location__Load__Mapped_ZonesOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so completions are routed back to
                ' this proxy object's events.
                Me.Location__Load__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Load__Mapped_ZonesOperationCompleted
            End If
            ' The name string picks this class's SOAP method metadata by method name, so it must
            ' match exactly. The array is positional, so sCode and oLoc_ID must keep the declared
            ' order. oLoc_ID is a Single, which holds whole numbers exactly only up to 16,777,216:
            ' 16,777,217 would be sent as 16,777,216.
            Me.InvokeAsync("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID}, Me.Location__Load__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync completes. The base class posts it through the synchronization
        ''' context captured when the call started, so in a UI application handlers run on the
        ''' thread that issued the call.
        ''' </summary>
        Private Sub OnLocation__Load__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            ' Location__Load__Mapped_ZonesCompletedEvent is the backing delegate VB creates for
            ' the event. With no handler attached, the reply is dropped and no args object is
            ' built.
            If (Not (Me.Location__Load__Mapped_ZonesCompletedEvent) Is Nothing) Then
                ' The base class hands its callback an InvokeCompletedEventArgs, which is what
                ' this cast expects.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Server faults and transport errors are not thrown here. They travel in Error,
                ' and Cancelled is set after CancelAsync, so handlers must check both before
                ' reading the results.
                RaiseEvent Location__Load__Mapped_ZonesCompleted(Me, New Location__Load__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped style. The request body is one element named after the
        ''' operation in the given namespace, with each parameter as a child element named after the
        ''' parameter. Renaming sCode or oLoc therefore changes what the service receives. The first
        ''' string is sent as the SOATorbeRia header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Load__Accounts__Disabled", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Accounts__Disabled(ByVal sCode As String, ByVal oLoc As Single) As String
            ' Invoke blocks until the response arrives or the client Timeout expires, and throws
            ' SoapException when the server returns a SOAP fault. oLoc is serialized as an XML
            ' float, so the Single limit applies here too: 16,777,217 goes out as 16,777,216.
            Dim results() As Object = Me.Invoke("Load__Accounts__Disabled", New Object() {sCode, oLoc})
            ' The reply carries one return value, at index 0. CType of Nothing to String yields
            ' Nothing, so a Nothing result reaches the caller as Nothing rather than as an
            ' exception.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completed event carries Nothing in UserState and
        ''' overlapping calls made through this overload cannot be told apart by it.
        ''' </summary>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single)
            Me.Load__Accounts__DisabledAsync(sCode, oLoc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same request shape as Load__Accounts__Disabled, because InvokeAsync reads the
        ''' action, namespaces and element names from that function's attribute, found through the
        ''' name string.
        ''' </summary>
        Public Overloads Sub Load__Accounts__DisabledAsync(ByVal sCode As String, ByVal oLoc As Single, ByVal userState As Object)
            ' The callback is cached on first use, so every call shares one SendOrPostCallback
            ' instance.
            If (Me.Load__Accounts__DisabledOperationCompleted Is Nothing) Then
                Me.Load__Accounts__DisabledOperationCompleted = AddressOf Me.OnLoad__Accounts__DisabledOperationCompleted
            End If
            ' Returns immediately. Any exception from the exchange is reported later through the
            ' event args and is not thrown from this method.
            Me.InvokeAsync("Load__Accounts__Disabled", New Object() {sCode, oLoc}, Me.Load__Accounts__DisabledOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Shared completion handler for both Load__Accounts__DisabledAsync overloads.
        ''' </summary>
        Private Sub OnLoad__Accounts__DisabledOperationCompleted(ByVal arg As Object)
            ' Skips building the event args when nothing has subscribed to
            ' Load__Accounts__DisabledCompleted.
            If (Not (Me.Load__Accounts__DisabledCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole Results array on; the single string reply sits at index 0, as
                ' in the blocking function.
                RaiseEvent Load__Accounts__DisabledCompleted(Me, New Load__Accounts__DisabledCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only sCode, so the wrapped request element has exactly one child element.
        ''' Load__Services takes no location or id argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Load__Services", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Services(ByVal sCode As String) As String
            ' A one-element array matching the single declared parameter. Adding a parameter to
            ' the signature means adding its value here in the same position.
            Dim results() As Object = Me.Invoke("Load__Services", New Object() {sCode})
            ' The reply string is returned as received, with no parsing or checking.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String)
            Me.Load__ServicesAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Load__Services. The result goes to Load__ServicesCompleted handlers
        ''' instead of being returned.
        ''' </summary>
        Public Overloads Sub Load__ServicesAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Load__ServicesOperationCompleted Is Nothing) Then
                Me.Load__ServicesOperationCompleted = AddressOf Me.OnLoad__ServicesOperationCompleted
            End If
            ' Load__ServicesAsync("A") forwards here with userState Nothing and sets the callback
            ' if it is not yet set. Later, OnLoad__ServicesOperationCompleted raises
            ' Load__ServicesCompleted with UserState Nothing and the reply in the Results array.
            Me.InvokeAsync("Load__Services", New Object() {sCode}, Me.Load__ServicesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unpacks the base-class completion args into Load__ServicesCompletedEventArgs for
        ''' subscribers.
        ''' </summary>
        Private Sub OnLoad__ServicesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__ServicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through untouched, so a failed call still raises
                ' the event, with Error set.
                RaiseEvent Load__ServicesCompleted(Me, New Load__ServicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two string parameters, sCode then sWhat, are sent as sibling child elements in that
        ''' order. The reply comes back as one string without parsing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Load__Live_BB__GetData", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_BB__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' Invoke maps array entries to parameters by position, so swapping the two items would
            ' send the sWhat value under the sCode element.
            Dim results() As Object = Me.Invoke("Load__Live_BB__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so handlers receive no caller context.
        ''' </summary>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.Load__Live_BB__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Load__Live_BB__GetData, sending the same two strings in the same
        ''' order.
        ''' </summary>
        Public Overloads Sub Load__Live_BB__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Load__Live_BB__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_BB__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_BB__GetDataOperationCompleted
            End If
            ' Result delivery moves to Load__Live_BB__GetDataCompleted; nothing is returned to the
            ' caller here.
            Me.InvokeAsync("Load__Live_BB__GetData", New Object() {sCode, sWhat}, Me.Load__Live_BB__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each completed Load__Live_BB__GetDataAsync call, whichever overload
        ''' started it.
        ''' </summary>
        Private Sub OnLoad__Live_BB__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_BB__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached, and carries the caller's userState back
                ' unchanged.
                RaiseEvent Load__Live_BB__GetDataCompleted(Me, New Load__Live_BB__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The text in sLocs is sent as is, as one string element; this method does no splitting,
        ''' trimming or validation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Sub_Areas__GetHeaders", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetHeaders(ByVal sCode As String, ByVal sLocs As String) As String
            ' Array order matches the declared order, sCode then sLocs, which fixes the element
            ' order in the request.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetHeaders", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Sub_Areas__GetHeadersAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Sub_Areas__GetHeaders; the request is built from the same attribute
        ''' on the blocking function.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Sub_Areas__GetHeadersOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetHeadersOperationCompleted = AddressOf Me.OnSub_Areas__GetHeadersOperationCompleted
            End If
            ' Returns immediately. The reply or error later reaches Sub_Areas__GetHeadersCompleted
            ' handlers.
            Me.InvokeAsync("Sub_Areas__GetHeaders", New Object() {sCode, sLocs}, Me.Sub_Areas__GetHeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Sub_Areas__GetHeaders async calls.
        ''' </summary>
        Private Sub OnSub_Areas__GetHeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetHeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled must be checked before the result is used, since a failed
                ' call also raises this event.
                RaiseEvent Sub_Areas__GetHeadersCompleted(Me, New Sub_Areas__GetHeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-string request shape as Sub_Areas__GetHeaders, but the second element is named
        ''' sAreas, so the two operations are not interchangeable at the XML level.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Sub_Areas__GetData", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sub_Areas__GetData(ByVal sCode As String, ByVal sAreas As String) As String
            ' The second array slot feeds the sAreas element; Invoke resolves the operation by the
            ' name string.
            Dim results() As Object = Me.Invoke("Sub_Areas__GetData", New Object() {sCode, sAreas})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String)
            Me.Sub_Areas__GetDataAsync(sCode, sAreas, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Sub_Areas__GetData, with the result delivered through
        ''' Sub_Areas__GetDataCompleted.
        ''' </summary>
        Public Overloads Sub Sub_Areas__GetDataAsync(ByVal sCode As String, ByVal sAreas As String, ByVal userState As Object)
            If (Me.Sub_Areas__GetDataOperationCompleted Is Nothing) Then
                Me.Sub_Areas__GetDataOperationCompleted = AddressOf Me.OnSub_Areas__GetDataOperationCompleted
            End If
            ' Reuses the cached callback from the first call; each call still has its own
            ' userState.
            Me.InvokeAsync("Sub_Areas__GetData", New Object() {sCode, sAreas}, Me.Sub_Areas__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler shared by both Sub_Areas__GetDataAsync overloads.
        ''' </summary>
        Private Sub OnSub_Areas__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Sub_Areas__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base-class results without touching them; only index 0 of the array
                ' holds the reply string.
                RaiseEvent Sub_Areas__GetDataCompleted(Me, New Sub_Areas__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode and sLocs, like the header operations, but under its own operation name and
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Load__Stored__Personnel", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Stored__Personnel(ByVal sCode As String, ByVal sLocs As String) As String
            ' Invoke blocks the calling thread until the reply arrives, the Timeout expires or a
            ' SOAP fault is thrown as SoapException.
            Dim results() As Object = Me.Invoke("Load__Stored__Personnel", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Load__Stored__PersonnelAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Load__Stored__PersonnelAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Load__Stored__Personnel.
        ''' </summary>
        Public Overloads Sub Load__Stored__PersonnelAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Stored__PersonnelOperationCompleted Is Nothing) Then
                Me.Load__Stored__PersonnelOperationCompleted = AddressOf Me.OnLoad__Stored__PersonnelOperationCompleted
            End If
            ' The exchange runs in the background; this method returns before any reply is read.
            Me.InvokeAsync("Load__Stored__Personnel", New Object() {sCode, sLocs}, Me.Load__Stored__PersonnelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Load__Stored__Personnel async calls.
        ''' </summary>
        Private Sub OnLoad__Stored__PersonnelOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Stored__PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed to subscribers exactly as the
                ' base class reported them.
                RaiseEvent Load__Stored__PersonnelCompleted(Me, New Load__Stored__PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load__Personnel__GetHeaders_Secure and Load__Personnel__GetHeaders_New take identical
        ''' parameters. Choosing between them changes only the operation name and SOATorbeRia that
        ''' are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Load__Personnel__GetHeaders_Secure", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' Both values are sent in declared order; the reply is element 0 of the returned
            ' array.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Load__Personnel__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Load__Personnel__GetHeaders_Secure. It has its own callback field
        ''' and event, separate from the _New variant.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Personnel__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_SecureOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_SecureOperationCompleted
            End If
            ' The name string picks the _Secure metadata; passing the _New name here would call
            ' the other operation with the same arguments.
            Me.InvokeAsync("Load__Personnel__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Load__Personnel__GetHeaders_Secure async calls only.
        ''' </summary>
        Private Sub OnLoad__Personnel__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Personnel__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers of the _New event are not raised here; each variant reports only
                ' through its own event.
                RaiseEvent Load__Personnel__GetHeaders_SecureCompleted(Me, New Load__Personnel__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate service operation with its own SOATorbeRia value. It shares only its parameter
        ''' shape with the _Secure variant.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Load__Personnel__GetHeaders_New", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Personnel__GetHeaders_New(ByVal sCode As String, ByVal sLocs As String) As String
            ' Blocking call with the same argument order, sCode then sLocs, as the _Secure
            ' variant.
            Dim results() As Object = Me.Invoke("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Load__Personnel__GetHeaders_NewAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Load__Personnel__GetHeaders_New, with its own cached callback
        ''' field.
        ''' </summary>
        Public Overloads Sub Load__Personnel__GetHeaders_NewAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Load__Personnel__GetHeaders_NewOperationCompleted Is Nothing) Then
                Me.Load__Personnel__GetHeaders_NewOperationCompleted = AddressOf Me.OnLoad__Personnel__GetHeaders_NewOperationCompleted
            End If
            ' Returns at once; the reply reaches Load__Personnel__GetHeaders_NewCompleted handlers
            ' later.
            Me.InvokeAsync("Load__Personnel__GetHeaders_New", New Object() {sCode, sLocs}, Me.Load__Personnel__GetHeaders_NewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Load__Personnel__GetHeaders_New async calls.
        ''' </summary>
        Private Sub OnLoad__Personnel__GetHeaders_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Personnel__GetHeaders_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises this event, with Error or Cancelled set.
                RaiseEvent Load__Personnel__GetHeaders_NewCompleted(Me, New Load__Personnel__GetHeaders_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode and a single sPer_Id string element; one call asks for one id value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Personnel__GetData_Secure", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Personnel__GetData_Secure(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' sPer_Id is passed through unchanged; any formatting of the id is up to the caller.
            Dim results() As Object = Me.Invoke("Personnel__GetData_Secure", New Object() {sCode, sPer_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String)
            Me.Personnel__GetData_SecureAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Personnel__GetData_Secure.
        ''' </summary>
        Public Overloads Sub Personnel__GetData_SecureAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Personnel__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Personnel__GetData_SecureOperationCompleted = AddressOf Me.OnPersonnel__GetData_SecureOperationCompleted
            End If
            ' The reply or error is delivered to Personnel__GetData_SecureCompleted handlers, not
            ' returned here.
            Me.InvokeAsync("Personnel__GetData_Secure", New Object() {sCode, sPer_Id}, Me.Personnel__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Personnel__GetData_Secure async calls.
        ''' </summary>
        Private Sub OnPersonnel__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Personnel__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the base-class values unchanged, including the userState given
                ' when the call started.
                RaiseEvent Personnel__GetData_SecureCompleted(Me, New Personnel__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters as Personnel__GetData_Secure. Only the operation name and SOATorbeRia
        ''' differ in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Personnel__GetData", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Personnel__GetData(ByVal sCode As String, ByVal sPer_Id As String) As String
            ' Sends the same two values in the same order as the _Secure variant, under this
            ' operation's own name.
            Dim results() As Object = Me.Invoke("Personnel__GetData", New Object() {sCode, sPer_Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Personnel__GetDataAsync(ByVal sCode As String, ByVal sPer_Id As String)
            Me.Personnel__GetDataAsync(sCode, sPer_Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Personnel__GetData, with a callback field separate from the _Secure
        ''' one.
        ''' </summary>
        Public Overloads Sub Personnel__GetDataAsync(ByVal sCode As String, ByVal sPer_Id As String, ByVal userState As Object)
            If (Me.Personnel__GetDataOperationCompleted Is Nothing) Then
                Me.Personnel__GetDataOperationCompleted = AddressOf Me.OnPersonnel__GetDataOperationCompleted
            End If
            ' Returns immediately; Personnel__GetDataCompleted carries the outcome.
            Me.InvokeAsync("Personnel__GetData", New Object() {sCode, sPer_Id}, Me.Personnel__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Personnel__GetData async calls.
        ''' </summary>
        Private Sub OnPersonnel__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Personnel__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached; errors arrive in Error rather than as
                ' exceptions.
                RaiseEvent Personnel__GetDataCompleted(Me, New Personnel__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accounts__GetHeaders_Secure and Accounts__GetHeaders share the sCode and sLocs layout.
        ''' Only the operation name and SOATorbeRia differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Accounts__GetHeaders_Secure", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetHeaders_Secure(ByVal sCode As String, ByVal sLocs As String) As String
            ' Blocking call; a SOAP fault from the server surfaces as SoapException thrown from
            ' Invoke.
            Dim results() As Object = Me.Invoke("Accounts__GetHeaders_Secure", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Accounts__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Accounts__GetHeaders_SecureAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Accounts__GetHeaders_Secure.
        ''' </summary>
        Public Overloads Sub Accounts__GetHeaders_SecureAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Accounts__GetHeaders_SecureOperationCompleted Is Nothing) Then
                Me.Accounts__GetHeaders_SecureOperationCompleted = AddressOf Me.OnAccounts__GetHeaders_SecureOperationCompleted
            End If
            ' The name string must stay exactly Accounts__GetHeaders_Secure to pick this operation
            ' rather than the plain one.
            Me.InvokeAsync("Accounts__GetHeaders_Secure", New Object() {sCode, sLocs}, Me.Accounts__GetHeaders_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Accounts__GetHeaders_Secure async calls.
        ''' </summary>
        Private Sub OnAccounts__GetHeaders_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__GetHeaders_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Reports only through this variant's event; Accounts__GetHeadersCompleted
                ' handlers are not raised here.
                RaiseEvent Accounts__GetHeaders_SecureCompleted(Me, New Accounts__GetHeaders_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Plain counterpart of Accounts__GetHeaders_Secure, with the same sCode and sLocs
        ''' elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Accounts__GetHeaders", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetHeaders(ByVal sCode As String, ByVal sLocs As String) As String
            ' Arguments go out in declared order; the single reply string comes back at index 0.
            Dim results() As Object = Me.Invoke("Accounts__GetHeaders", New Object() {sCode, sLocs})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Accounts__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String)
            Me.Accounts__GetHeadersAsync(sCode, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Accounts__GetHeaders.
        ''' </summary>
        Public Overloads Sub Accounts__GetHeadersAsync(ByVal sCode As String, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Accounts__GetHeadersOperationCompleted Is Nothing) Then
                Me.Accounts__GetHeadersOperationCompleted = AddressOf Me.OnAccounts__GetHeadersOperationCompleted
            End If
            ' Returns at once; the reply reaches Accounts__GetHeadersCompleted handlers later.
            Me.InvokeAsync("Accounts__GetHeaders", New Object() {sCode, sLocs}, Me.Accounts__GetHeadersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Accounts__GetHeaders async calls.
        ''' </summary>
        Private Sub OnAccounts__GetHeadersOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__GetHeadersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is set when the call was stopped through CancelAsync with the same
                ' userState.
                RaiseEvent Accounts__GetHeadersCompleted(Me, New Accounts__GetHeadersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sCode and one sAcc_ID string element; the reply is returned as one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Accounts__GetData_Secure", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetData_Secure(ByVal sCode As String, ByVal sAcc_ID As String) As String
            ' sAcc_ID is sent as text, so leading zeros or other formatting in it reach the server
            ' unchanged.
            Dim results() As Object = Me.Invoke("Accounts__GetData_Secure", New Object() {sCode, sAcc_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Accounts__GetData_SecureAsync(ByVal sCode As String, ByVal sAcc_ID As String)
            Me.Accounts__GetData_SecureAsync(sCode, sAcc_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Accounts__GetData_Secure.
        ''' </summary>
        Public Overloads Sub Accounts__GetData_SecureAsync(ByVal sCode As String, ByVal sAcc_ID As String, ByVal userState As Object)
            If (Me.Accounts__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Accounts__GetData_SecureOperationCompleted = AddressOf Me.OnAccounts__GetData_SecureOperationCompleted
            End If
            ' The outcome goes to Accounts__GetData_SecureCompleted handlers; nothing is thrown
            ' here for server errors.
            Me.InvokeAsync("Accounts__GetData_Secure", New Object() {sCode, sAcc_ID}, Me.Accounts__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Accounts__GetData_Secure async calls.
        ''' </summary>
        Private Sub OnAccounts__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive Results, Error, Cancelled and UserState exactly as the base
                ' class reported them.
                RaiseEvent Accounts__GetData_SecureCompleted(Me, New Accounts__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Plain counterpart of Accounts__GetData_Secure, with the same two string elements in the
        ''' same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Accounts__GetData", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetData(ByVal sCode As String, ByVal sAcc_ID As String) As String
            ' Blocking call; the reply string is element 0 of the returned array.
            Dim results() As Object = Me.Invoke("Accounts__GetData", New Object() {sCode, sAcc_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Accounts__GetDataAsync(ByVal sCode As String, ByVal sAcc_ID As String)
            Me.Accounts__GetDataAsync(sCode, sAcc_ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of Accounts__GetData, with its own cached callback field.
        ''' </summary>
        Public Overloads Sub Accounts__GetDataAsync(ByVal sCode As String, ByVal sAcc_ID As String, ByVal userState As Object)
            If (Me.Accounts__GetDataOperationCompleted Is Nothing) Then
                Me.Accounts__GetDataOperationCompleted = AddressOf Me.OnAccounts__GetDataOperationCompleted
            End If
            ' Returns immediately; Accounts__GetDataCompleted later carries the result or error.
            Me.InvokeAsync("Accounts__GetData", New Object() {sCode, sAcc_ID}, Me.Accounts__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Accounts__GetData async calls.
        ''' </summary>
        Private Sub OnAccounts__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Accounts__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached, and passes the caller's userState back
                ' unchanged.
                RaiseEvent Accounts__GetDataCompleted(Me, New Accounts__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accounts__GetData_v2 is its own operation with its own SOATorbeRia. Its request carries
        ''' the same two elements as Accounts__GetData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/pulsar/actions/Accounts__GetData_v2", RequestNamespace:="http://webservice.example/pulsar/actions/", ResponseNamespace:="http://webservice.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Accounts__GetData_v2(ByVal sCode As String, ByVal sAcc_ID As String) As String
            ' Blocking call; the name string picks the _v2 metadata, so this call never reaches
            ' the plain Accounts__GetData operation.
            Dim results() As Object = Me.Invoke("Accounts__GetData_v2", New Object() {sCode, sAcc_ID})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completed event cannot tell overlapping calls made
        ''' this way apart.
        ''' </summary>
        Public Overloads Sub Accounts__GetData_v2Async(ByVal sCode As String, ByVal sAcc_ID As String)
            ' Delegates to the three-argument overload, which does the actual InvokeAsync call.
            Me.Accounts__GetData_v2Async(sCode, sAcc_ID, Nothing)
        End Sub
        
    End Class
    
End Namespace
