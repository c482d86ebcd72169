' Exposes remote SOAP operations for billable profiles, accounts and locations, call changes,
' admin areas and call pulls as methods on a SoapHttpClientProtocol proxy. Most operations here
' come in three shapes: a blocking function that passes its arguments in order to Invoke and casts
' the first result, a pair of Async overloads that queue the same call through InvokeAsync, and a
' private handler that wraps the outcome in that operation's own event args and raises its
' Completed event. The async path relies on a per-operation callback delegate that is created on
' first use, and on the caller's userState, which travels unchanged to the event. The name string
' passed to Invoke or InvokeAsync must equal the name of the proxy function that carries the
' SoapDocumentMethodAttribute, because the base class reads the wire contract from that method.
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
        
        ''' <summary>
        ''' Passes Nothing as userState, so the Completed event reports a UserState of Nothing and
        ''' gives subscribers no object to tell this call apart from other pending loads.
        ''' </summary>
        Public Overloads Sub Billable_Profiles__LoadAsync(ByVal sCode As String)
            Me.Billable_Profiles__LoadAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub Billable_Profiles__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' The callback delegate is built on the first async call and kept in the field, so
            ' later calls reuse one SendOrPostCallback instead of allocating a new one each time.
            If (Me.Billable_Profiles__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Profiles__LoadOperationCompleted = AddressOf Me.OnBillable_Profiles__LoadOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class sends the request and later calls the
            ' cached callback with an InvokeCompletedEventArgs, posted through the synchronization
            ' context that was current when this method ran, for example a forms UI thread. The
            ' base class rejects a userState object that another call on this proxy still holds
            ' while pending.
            Me.InvokeAsync("Billable_Profiles__Load", New Object() {sCode}, Me.Billable_Profiles__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs as the completion callback for each Billable_Profiles__Load async call, whether it
        ''' succeeded, failed or was cancelled. The argument is the InvokeCompletedEventArgs built
        ''' by the base class.
        ''' </summary>
        Private Sub OnBillable_Profiles__LoadOperationCompleted(ByVal arg As Object)
            ' Billable_Profiles__LoadCompletedEvent is the event's hidden backing field. It is
            ' Nothing when nobody has subscribed, and then the outcome, including any server fault
            ' in Error, is dropped without notice.
            If (Not (Me.Billable_Profiles__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through as received.
                ' Subscribers run on the thread the base class posted to, not on a worker thread.
                RaiseEvent Billable_Profiles__LoadCompleted(Me, New Billable_Profiles__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This action URI is sent as the SOATorbeRia header, and the namespaces name the wrapper
        ''' elements, so each must match the service contract exactly. With the wrapped literal
        ''' style the parameter names become element names on the wire, so renaming sCode or sData
        ''' changes the request the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Accounts__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Insert(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Invoke blocks until the response arrives, and it throws on a SOAP fault or transport
            ' error instead of returning. The values in the array are matched to the method's
            ' parameters by position, so their order must follow the parameter list.
            Dim results() As Object = Me.Invoke("Billable_Accounts__Insert", New Object() {sCode, sData})
            ' A wrapped literal response carries one return element, and this function has no
            ' ByRef parameters, so results holds only the deserialized Boolean at index 0.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with a userState of Nothing, so the Insert completion event cannot tell
        ''' concurrent inserts apart by state.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Billable_Accounts__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        Public Overloads Sub Billable_Accounts__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Uses the same lazy pattern as the other operations: one delegate per operation,
            ' created on the first async insert and reused afterwards.
            If (Me.Billable_Accounts__InsertOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__InsertOperationCompleted = AddressOf Me.OnBillable_Accounts__InsertOperationCompleted
            End If
            ' The name string selects the SOAP attribute of the blocking Billable_Accounts__Insert
            ' function, so the async request uses the same action and namespaces as the
            ' synchronous one.
            Me.InvokeAsync("Billable_Accounts__Insert", New Object() {sCode, sData}, Me.Billable_Accounts__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Billable_Accounts__InsertCompleted. The Boolean reply is not unpacked here; it
        ''' stays inside the Results array that is passed to the event args.
        ''' </summary>
        Private Sub OnBillable_Accounts__InsertOperationCompleted(ByVal arg As Object)
            ' The completion is raised only if at least one handler is attached; otherwise a
            ' failed insert goes unreported on this async path.
            If (Not (Me.Billable_Accounts__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Accounts__InsertCompleted(Me, New Billable_Accounts__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same parameter shape and namespaces as Billable_Accounts__Insert; only the
        ''' action URI and the operation name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Accounts__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            Dim results() As Object = Me.Invoke("Billable_Accounts__Update", New Object() {sCode, sData})
            ' The service's Boolean is returned as received. This proxy gives False no meaning
            ' beyond returning it, and a failure reaches the caller as an exception from Invoke.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Billable_Accounts__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Billable_Accounts__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState given here comes back in Billable_Accounts__UpdateCompleted, which lets a
        ''' caller with several pending updates match each completion to its request.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Billable_Accounts__UpdateOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__UpdateOperationCompleted = AddressOf Me.OnBillable_Accounts__UpdateOperationCompleted
            End If
            Me.InvokeAsync("Billable_Accounts__Update", New Object() {sCode, sData}, Me.Billable_Accounts__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnBillable_Accounts__UpdateOperationCompleted(ByVal arg As Object)
            ' The update outcome is dropped if nothing is subscribed to
            ' Billable_Accounts__UpdateCompleted.
            If (Not (Me.Billable_Accounts__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Accounts__UpdateCompleted(Me, New Billable_Accounts__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only sCode and returns the reply as text. How that text is structured is decided
        ''' by the service and is not parsed by this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Accounts__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Load(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("Billable_Accounts__Load", New Object() {sCode})
            ' A reply value of Nothing stays Nothing after the cast, so callers should not assume
            ' an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Billable_Accounts__LoadAsync(ByVal sCode As String)
            Me.Billable_Accounts__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Billable_Accounts__LoadAsync keeps its own delegate field and event, so its completions
        ''' never reach Billable_Profiles__LoadCompleted even though both operations take the same
        ''' single sCode argument.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Billable_Accounts__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__LoadOperationCompleted = AddressOf Me.OnBillable_Accounts__LoadOperationCompleted
            End If
            Me.InvokeAsync("Billable_Accounts__Load", New Object() {sCode}, Me.Billable_Accounts__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnBillable_Accounts__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Accounts__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Accounts__LoadCompleted(Me, New Billable_Accounts__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same single-argument, string-returning shape as Billable_Accounts__Load, but it
        ''' calls a separate action, so the two replies come from different operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Location_800__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Location_800__Load(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("Billable_Location_800__Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String)
            Me.Billable_Location_800__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call queues a separate request. Overlapping loads are told apart only by distinct
        ''' userState objects.
        ''' </summary>
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Billable_Location_800__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Location_800__LoadOperationCompleted = AddressOf Me.OnBillable_Location_800__LoadOperationCompleted
            End If
            Me.InvokeAsync("Billable_Location_800__Load", New Object() {sCode}, Me.Billable_Location_800__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Billable_Location_800__LoadCompleted with the string reply left inside Results.
        ''' </summary>
        Private Sub OnBillable_Location_800__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Location_800__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Location_800__LoadCompleted(Me, New Billable_Location_800__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends four values: the code, a 64-bit call ID, the note text and the owner. The service
        ''' answers with a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Change_Call__Add_Notes", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String) As Boolean
            ' Call_ID is boxed as a Long, so the serializer writes it as a 64-bit integer, and any
            ' Long value, up to 9,223,372,036,854,775,807, fits without loss.
            Dim results() As Object = Me.Invoke("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String)
            Me.Change_Call__Add_NotesAsync(sCode, Call_ID, sNotes, sOwner, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order in the array built below has to stay identical to the one in
        ''' Change_Call__Add_Notes, or the async request would put values in the wrong elements.
        ''' </summary>
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String, ByVal userState As Object)
            If (Me.Change_Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__Add_NotesOperationCompleted = AddressOf Me.OnChange_Call__Add_NotesOperationCompleted
            End If
            Me.InvokeAsync("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner}, Me.Change_Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome of Change_Call__Add_Notes to its own event only; Change_Call__Notes
        ''' has a separate handler and event.
        ''' </summary>
        Private Sub OnChange_Call__Add_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__Add_NotesCompleted(Me, New Change_Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mixes integer widths: Call_ID is a Long, written as a 64-bit value, while iBilling is an
        ''' Integer, written as a 32-bit value, so the service sees two different XML integer types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Change_Call__TUpdate", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__TUpdate(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer) As Boolean
            ' Five positional values. Swapping sDispatch_Center and sDispatched_By would go
            ' unnoticed by the compiler, since both are strings, yet the service would receive
            ' them in swapped elements.
            Dim results() As Object = Me.Invoke("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer)
            Me.Change_Call__TUpdateAsync(sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling, Nothing)
        End Sub
        
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer, ByVal userState As Object)
            If (Me.Change_Call__TUpdateOperationCompleted Is Nothing) Then
                Me.Change_Call__TUpdateOperationCompleted = AddressOf Me.OnChange_Call__TUpdateOperationCompleted
            End If
            ' Carries the same five values in the same order as the blocking call, with completion
            ' routed to Change_Call__TUpdateCompleted.
            Me.InvokeAsync("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling}, Me.Change_Call__TUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnChange_Call__TUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__TUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__TUpdateCompleted(Me, New Change_Call__TUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a note text and a Long ID, like Change_Call__Add_Notes, but returns a String
        ''' rather than a Boolean, so the two operations cannot be swapped without changing the
        ''' caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Change_Call__Notes", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Notes(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String) As String
            Dim results() As Object = Me.Invoke("Change_Call__Notes", New Object() {sCode, lID, sNotes})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String)
            Me.Change_Call__NotesAsync(sCode, lID, sNotes, Nothing)
        End Sub
        
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String, ByVal userState As Object)
            If (Me.Change_Call__NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__NotesOperationCompleted = AddressOf Me.OnChange_Call__NotesOperationCompleted
            End If
            ' The lID value is boxed as a Long here too, so the async request serializes it
            ' exactly as the blocking call does.
            Me.InvokeAsync("Change_Call__Notes", New Object() {sCode, lID, sNotes}, Me.Change_Call__NotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnChange_Call__NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__NotesCompleted(Me, New Change_Call__NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' oLocID is a Single, sent as a 32-bit float. Single holds whole numbers exactly only up
        ''' to 16,777,216, so an ID of 16,777,217 would be sent as 16,777,216.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/AddNew__Admin_Area__GetData", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNew__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            Dim results() As Object = Me.Invoke("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            Me.AddNew__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Single argument is boxed without conversion, so the async path keeps the same float
        ''' precision as the blocking call.
        ''' </summary>
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.AddNew__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.AddNew__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnAddNew__Admin_Area__GetDataOperationCompleted
            End If
            Me.InvokeAsync("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.AddNew__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNew__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNew__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNew__Admin_Area__GetDataCompleted(Me, New AddNew__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same signature as AddNew__Admin_Area__GetData (code, selector string, Single ID,
        ''' string reply). Only the action differs, so which of the two is called decides the
        ''' operation the service performs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Update__Admin_Area__GetData", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            Dim results() As Object = Me.Invoke("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            Me.Update__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.Update__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.Update__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnUpdate__Admin_Area__GetDataOperationCompleted
            End If
            ' Routed to Update__Admin_Area__GetDataCompleted through its own cached delegate, so
            ' AddNew and Update completions are never mixed.
            Me.InvokeAsync("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.Update__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Update__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Update__Admin_Area__GetDataCompleted(Me, New Update__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name has a single underscore before Delete, unlike the double separators
        ''' used elsewhere. The name strings in Invoke and InvokeAsync must copy it exactly, or the
        ''' base class finds no matching method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Delete__Admin_Area_Delete", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Delete__Admin_Area_Delete(ByVal sCode As String, ByVal sWhat As String) As String
            Dim results() As Object = Me.Invoke("Delete__Admin_Area_Delete", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String)
            Me.Delete__Admin_Area_DeleteAsync(sCode, sWhat, Nothing)
        End Sub
        
        ''' <summary>
        ''' Because the lookup uses this exact name, a mistyped string here would fail at run time
        ''' rather than at compile time.
        ''' </summary>
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Delete__Admin_Area_DeleteOperationCompleted Is Nothing) Then
                Me.Delete__Admin_Area_DeleteOperationCompleted = AddressOf Me.OnDelete__Admin_Area_DeleteOperationCompleted
            End If
            Me.InvokeAsync("Delete__Admin_Area_Delete", New Object() {sCode, sWhat}, Me.Delete__Admin_Area_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The string reply of the delete operation is passed on through Results, like the other
        ''' text-returning operations.
        ''' </summary>
        Private Sub OnDelete__Admin_Area_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Delete__Admin_Area_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Delete__Admin_Area_DeleteCompleted(Me, New Delete__Admin_Area_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dStart and dEnd are serialized as xs:dateTime according to their Kind: a Local value is
        ''' written with its UTC offset, a Utc value with a Z, and an Unspecified value with no
        ''' zone. The same clock time can therefore reach the service as different instants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/AccMgr__Pull_Calls", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As String
            ' Six positional values. Both date arguments have the same type, so passing them in
            ' the wrong order still compiles but sends a reversed range.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            Me.AccMgr__Pull_CallsAsync(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        ''' <summary>
        ''' The caller's userState is the only thing that separates overlapping pulls in
        ''' AccMgr__Pull_CallsCompleted, so a distinct object per request keeps the results matched.
        ''' </summary>
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            If (Me.AccMgr__Pull_CallsOperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_CallsOperationCompleted = AddressOf Me.OnAccMgr__Pull_CallsOperationCompleted
            End If
            Me.InvokeAsync("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AccMgr__Pull_CallsCompleted with the text reply inside Results.
        ''' </summary>
        Private Sub OnAccMgr__Pull_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Pull_CallsCompleted(Me, New AccMgr__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same six arguments as AccMgr__Pull_Calls under a separate action. The reply is
        ''' declared as base64Binary, so it arrives as bytes instead of text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/AccMgr__Pull_Calls__v2", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls__v2(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The serializer decodes the base64 text of the reply element into bytes before Invoke
            ' returns. That makes results(0) a Byte array already, and the cast only changes its
            ' static type.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            Me.AccMgr__Pull_Calls__v2Async(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses a separate delegate field from the first version, so v1 and v2 pulls that are
        ''' pending at the same time each complete through their own event.
        ''' </summary>
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            If (Me.AccMgr__Pull_Calls__v2OperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_Calls__v2OperationCompleted = AddressOf Me.OnAccMgr__Pull_Calls__v2OperationCompleted
            End If
            ' The argument array matches the blocking v2 call value for value, including the order
            ' of the two dates.
            Me.InvokeAsync("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_Calls__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AccMgr__Pull_Calls__v2Completed with the decoded byte array inside Results.
        ''' Interpreting those bytes is left to the subscriber.
        ''' </summary>
        Private Sub OnAccMgr__Pull_Calls__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Pull_Calls__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccMgr__Pull_Calls__v2Completed(Me, New AccMgr__Pull_Calls__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
