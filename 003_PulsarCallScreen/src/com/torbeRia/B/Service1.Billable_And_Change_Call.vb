Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Passes Nothing as userState. The call is then not tracked for uniqueness, so several can
        ''' be pending at once, but CancelAsync cannot single it out.
        ''' </summary>
        Public Overloads Sub Billable_Profiles__LoadAsync(ByVal sCode As String)
            ' Forwards to the two-argument overload below. Both forms therefore share one
            ' completion delegate and raise the same Billable_Profiles__LoadCompleted event.
            Me.Billable_Profiles__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call on a worker and returns at once. The result comes back only through the
        ''' Billable_Profiles__LoadCompleted event. A non-null userState must differ from the state
        ''' of every other pending call on this instance, or InvokeAsync throws.
        ''' </summary>
        Public Overloads Sub Billable_Profiles__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' The callback delegate is created on first use and reused by every later call of this
            ' operation on the same instance.
            If (Me.Billable_Profiles__LoadOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this proxy instance, so every completion of
                ' this operation reaches the handler of the proxy that started it.
                Me.Billable_Profiles__LoadOperationCompleted = AddressOf Me.OnBillable_Profiles__LoadOperationCompleted
            End If
            ' The operation name must match a method of this class that carries the SOAP method
            ' attribute. InvokeAsync reads the SOAP action, the namespaces and the parameter
            ' element names from that method.
            Me.InvokeAsync("Billable_Profiles__Load", New Object() {sCode}, Me.Billable_Profiles__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync posts this through the synchronization context that was current when the
        ''' call started. When the call is started from a form, the handler therefore runs on the UI
        ''' thread and may touch controls.
        ''' </summary>
        Private Sub OnBillable_Profiles__LoadOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result is dropped, and so is any error. A failed call
            ' then goes unnoticed.
            If (Not (Me.Billable_Profiles__LoadCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs built by InvokeAsync. Results, Error and
                ' Cancelled are handed on unchanged to the typed event arguments.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RaiseEvent runs the attached handlers one after another, in the order they were
                ' added, and returns only when the last one finishes. A handler that throws stops
                ' the handlers after it from running.
                RaiseEvent Billable_Profiles__LoadCompleted(Me, New Billable_Profiles__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped style: the request is one element named after the operation,
        ''' with one child per parameter, named after that parameter. Renaming a parameter below
        ''' changes the XML the service receives. The action and namespaces must match the service
        ''' exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Accounts__Insert", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Insert(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Values must stay in the same order as the parameters, because they are serialized by
            ' position.
            Dim results() As Object = Me.Invoke("Billable_Accounts__Insert", New Object() {sCode, sData})
            ' results(0) holds the operation's return value, already deserialized to the declared
            ' type.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards a Nothing userState. A handler of Billable_Accounts__InsertCompleted then sees
        ''' UserState as Nothing and cannot tell apart the results of two inserts that overlap.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__InsertAsync(ByVal sCode As String, ByVal sData As String)
            Me.Billable_Accounts__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Error on the completed event's arguments carries what the synchronous form would
        ''' have thrown. Handlers should check it before reading the result.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Same lazy, once-only delegate setup as the other operations.
            If (Me.Billable_Accounts__InsertOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__InsertOperationCompleted = AddressOf Me.OnBillable_Accounts__InsertOperationCompleted
            End If
            ' The compiler does not check the operation name string. A mismatch with the
            ' synchronous method's name shows up only when the call runs.
            Me.InvokeAsync("Billable_Accounts__Insert", New Object() {sCode, sData}, Me.Billable_Accounts__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Has the shape InvokeAsync expects for its callback: a single Object argument, which is
        ''' cast back to the library's event-argument type before use.
        ''' </summary>
        Private Sub OnBillable_Accounts__InsertOperationCompleted(ByVal arg As Object)
            ' Reads as Not ((...) Is Nothing), because Is binds tighter than Not.
            ' Billable_Accounts__InsertCompletedEvent is the hidden backing delegate that VB
            ' declares for the Billable_Accounts__InsertCompleted event, and it is Nothing while
            ' no handler is attached.
            If (Not (Me.Billable_Accounts__InsertCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync passing an InvokeCompletedEventArgs. Any other
                ' object would make CType throw InvalidCastException on the thread that runs this
                ' handler.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed on untouched. A handler gets back exactly the object given
                ' to the three-argument overload, or Nothing when the two-argument one was used.
                RaiseEvent Billable_Accounts__InsertCompleted(Me, New Billable_Accounts__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Update takes the same two strings as Insert and also returns Boolean. The two are wired
        ''' identically and differ only in the operation name and the SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Accounts__Update", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Returns the service's Boolean as sent. A fault throws rather than returning False.
            Dim results() As Object = Me.Invoke("Billable_Accounts__Update", New Object() {sCode, sData})
            ' In VB, CType(Nothing, Boolean) gives False. If results(0) were ever Nothing, it
            ' would read the same as an explicit False from the service.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Leaves userState as Nothing, so overlapping updates started through this overload come
        ''' back indistinguishable to the handler.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Billable_Accounts__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' Several updates with distinct non-Nothing userState values may be pending together. Each
        ''' completion carries its own state back, which lets the handler match a result to the
        ''' request that caused it.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Billable_Accounts__UpdateOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__UpdateOperationCompleted = AddressOf Me.OnBillable_Accounts__UpdateOperationCompleted
            End If
            ' The array is built at call time from the parameter values. Later reassignment of the
            ' caller's variables does not change the request already queued.
            Me.InvokeAsync("Billable_Accounts__Update", New Object() {sCode, sData}, Me.Billable_Accounts__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished update, whether it succeeded or failed. Only the arguments
        ''' forwarded to the event differ between those cases.
        ''' </summary>
        Private Sub OnBillable_Accounts__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Accounts__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Update event arguments receive Results, Error, Cancelled and UserState in
                ' the same positional order as every other operation here.
                RaiseEvent Billable_Accounts__UpdateCompleted(Me, New Billable_Accounts__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Load takes only sCode and returns the service's text as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Accounts__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Load(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("Billable_Accounts__Load", New Object() {sCode})
            ' CType(Nothing, String) yields Nothing without throwing. Callers should test for
            ' Nothing before calling members on the returned text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the state, like the other short overloads.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__LoadAsync(ByVal sCode As String)
            Me.Billable_Accounts__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result arrives through Billable_Accounts__LoadCompleted on the caller's synchronization
        ''' context.
        ''' </summary>
        Public Overloads Sub Billable_Accounts__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' Each operation has its own delegate field. The first call of
            ' Billable_Accounts__LoadAsync creates this one even when other operations have
            ' already set theirs.
            If (Me.Billable_Accounts__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__LoadOperationCompleted = AddressOf Me.OnBillable_Accounts__LoadOperationCompleted
            End If
            ' The array has one element, matching the single sCode parameter of
            ' Billable_Accounts__Load.
            Me.InvokeAsync("Billable_Accounts__Load", New Object() {sCode}, Me.Billable_Accounts__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unpacks the callback argument and raises Billable_Accounts__LoadCompleted, but only when
        ''' a handler is attached.
        ''' </summary>
        Private Sub OnBillable_Accounts__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Accounts__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments object is built fresh for each completion, so handlers of
                ' different calls never share one instance.
                RaiseEvent Billable_Accounts__LoadCompleted(Me, New Billable_Accounts__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as Billable_Accounts__Load: one string in, one string out. Only the operation
        ''' name and action differ, and the digits stay part of the name as written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Billable_Location_800__Load", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Location_800__Load(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("Billable_Location_800__Load", New Object() {sCode})
            ' As with the other String results, a missing value comes back as Nothing rather than
            ' raising an error here.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String)
            ' Forwards with a Nothing state to the overload that takes userState.
            Me.Billable_Location_800__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Result arrives through Billable_Location_800__LoadCompleted on the caller's
        ''' synchronization context.
        ''' </summary>
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Billable_Location_800__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Location_800__LoadOperationCompleted = AddressOf Me.OnBillable_Location_800__LoadOperationCompleted
            End If
            ' The name string must match Billable_Location_800__Load exactly, digits and double
            ' underscores included, because InvokeAsync finds the method's SOAP settings by that
            ' name.
            Me.InvokeAsync("Billable_Location_800__Load", New Object() {sCode}, Me.Billable_Location_800__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnBillable_Location_800__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Location_800__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Billable_Location_800__LoadCompleted on the context captured when the
                ' call started.
                RaiseEvent Billable_Location_800__LoadCompleted(Me, New Billable_Location_800__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Call_ID is a Long, so the full 64-bit range can be sent. sNotes and sOwner follow it in
        ''' the request in the order declared here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Change_Call__Add_Notes", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String) As Boolean
            ' Call_ID is boxed into the Object array as a Long and written as decimal text. For
            ' example, Call_ID = 1234 becomes an element named Call_ID with the text 1234.
            Dim results() As Object = Me.Invoke("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String)
            ' Supplies Nothing as userState and keeps the four operation values in the synchronous
            ' method's order.
            Me.Change_Call__Add_NotesAsync(sCode, Call_ID, sNotes, sOwner, Nothing)
        End Sub
        
        ''' <summary>
        ''' Parameters are sent in the same order as the synchronous Change_Call__Add_Notes, which
        ''' supplies the element names.
        ''' </summary>
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String, ByVal userState As Object)
            If (Me.Change_Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__Add_NotesOperationCompleted = AddressOf Me.OnChange_Call__Add_NotesOperationCompleted
            End If
            ' Element order matches the sync method: sCode, Call_ID, sNotes, sOwner. Swapping
            ' sNotes and sOwner at a call site would still compile, because both are String.
            Me.InvokeAsync("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner}, Me.Change_Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnChange_Call__Add_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome of the add-notes call; the Boolean result is reached only
                ' through the typed event arguments.
                RaiseEvent Change_Call__Add_NotesCompleted(Me, New Change_Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five parameters. iBilling is a 32-bit Integer, unlike the 64-bit Call_ID before it, so
        ''' each keeps its own XML integer type on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Change_Call__TUpdate", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__TUpdate(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer) As Boolean
            ' Values go in declaration order. For example, Call_ID = 7 and iBilling = 1 produce
            ' Call_ID and iBilling elements with the texts 7 and 1, placed after sCode and before
            ' and after the two dispatch strings.
            Dim results() As Object = Me.Invoke("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer)
            ' Short form; a handler of Change_Call__TUpdateCompleted will see UserState as
            ' Nothing.
            Me.Change_Call__TUpdateAsync(sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the attribute and parameter names of Change_Call__TUpdate, so both signatures must
        ''' stay in step.
        ''' </summary>
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer, ByVal userState As Object)
            If (Me.Change_Call__TUpdateOperationCompleted Is Nothing) Then
                Me.Change_Call__TUpdateOperationCompleted = AddressOf Me.OnChange_Call__TUpdateOperationCompleted
            End If
            ' sDispatch_Center and sDispatched_By are both String and sit next to each other.
            ' Exchanging them at a call site compiles, but sends each value under the other's
            ' element name.
            Me.InvokeAsync("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling}, Me.Change_Call__TUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnChange_Call__TUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__TUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Same forwarding as the other handlers. The typed arguments are built from the
                ' library's completion data without touching it.
                RaiseEvent Change_Call__TUpdateCompleted(Me, New Change_Call__TUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Long parameter here is named lID, not Call_ID as in Change_Call__Add_Notes, so its
        ''' request element is lID. Renaming it to match would change the message this operation
        ''' sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Change_Call__Notes", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Notes(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String) As String
            Dim results() As Object = Me.Invoke("Change_Call__Notes", New Object() {sCode, lID, sNotes})
            ' Unlike Change_Call__Add_Notes, which returns Boolean, this operation hands back a
            ' String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String)
            ' Forwards to the four-argument overload with Nothing as the state.
            Me.Change_Call__NotesAsync(sCode, lID, sNotes, Nothing)
        End Sub
        
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String, ByVal userState As Object)
            If (Me.Change_Call__NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__NotesOperationCompleted = AddressOf Me.OnChange_Call__NotesOperationCompleted
            End If
            ' The array order sCode, lID, sNotes must match the synchronous signature, since the
            ' values are paired with element names by position.
            Me.InvokeAsync("Change_Call__Notes", New Object() {sCode, lID, sNotes}, Me.Change_Call__NotesOperationCompleted, userState)
        End Sub
        
        Private Sub OnChange_Call__NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Change_Call__NotesCompleted only when at least one handler is attached.
                RaiseEvent Change_Call__NotesCompleted(Me, New Change_Call__NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Single keeps 24 bits of mantissa, so not every whole number above 16,777,216 fits.
        ''' Passing 16,777,217 into oLocID turns it into 16,777,216 before anything is serialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/AddNew__Admin_Area__GetData", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNew__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            ' oLocID is boxed as a Single, so the XML carries the already rounded float value.
            Dim results() As Object = Me.Invoke("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            ' Passes Nothing as userState and otherwise forwards the three values as given.
            Me.AddNew__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        ''' <summary>
        ''' oLocID loses precision here just as in the synchronous form, because it is already a
        ''' Single.
        ''' </summary>
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.AddNew__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.AddNew__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnAddNew__Admin_Area__GetDataOperationCompleted
            End If
            ' The same three values in the same order as AddNew__Admin_Area__GetData. Only the
            ' operation name string ties this call to that method's SOAP settings.
            Me.InvokeAsync("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.AddNew__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddNew__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNew__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed arguments for AddNew__Admin_Area__GetDataCompleted are built from the
                ' library's completion data.
                RaiseEvent AddNew__Admin_Area__GetDataCompleted(Me, New AddNew__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter list and return type are identical to AddNew__Admin_Area__GetData.
        ''' Swapping the two operation names would call the other operation with no compile error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Update__Admin_Area__GetData", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            Dim results() As Object = Me.Invoke("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            ' Returns the service's text unchanged, or Nothing when the slot is empty.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            ' Forwards with a Nothing state.
            Me.Update__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.Update__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.Update__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnUpdate__Admin_Area__GetDataOperationCompleted
            End If
            ' The same Single rounding of oLocID applies here as in the AddNew variant.
            Me.InvokeAsync("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.Update__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Update__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises Update__Admin_Area__GetDataCompleted for attached handlers only.
                RaiseEvent Update__Admin_Area__GetDataCompleted(Me, New Update__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This name has a single underscore before the final Delete, unlike the double underscores
        ''' elsewhere. The string passed to Invoke must copy it exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/Delete__Admin_Area_Delete", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Delete__Admin_Area_Delete(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two values, sCode and sWhat, in that order.
            Dim results() As Object = Me.Invoke("Delete__Admin_Area_Delete", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Short form with a Nothing state.
            Me.Delete__Admin_Area_DeleteAsync(sCode, sWhat, Nothing)
        End Sub
        
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Delete__Admin_Area_DeleteOperationCompleted Is Nothing) Then
                Me.Delete__Admin_Area_DeleteOperationCompleted = AddressOf Me.OnDelete__Admin_Area_DeleteOperationCompleted
            End If
            ' Uses the same operation name string as the synchronous method, single underscore
            ' included.
            Me.InvokeAsync("Delete__Admin_Area_Delete", New Object() {sCode, sWhat}, Me.Delete__Admin_Area_DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDelete__Admin_Area_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Delete__Admin_Area_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the delete outcome to Delete__Admin_Area_DeleteCompleted handlers.
                RaiseEvent Delete__Admin_Area_DeleteCompleted(Me, New Delete__Admin_Area_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dStart and dEnd are serialized as xsd:dateTime, so their Kind affects the text sent. A
        ''' Local value carries the machine's UTC offset, a Utc value ends in Z, and an Unspecified
        ''' value carries no offset.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/AccMgr__Pull_Calls", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As String
            ' Six values in declaration order. dStart and dEnd are both Date, so reversing them at
            ' a call site compiles and sends the range backwards.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            ' Forwards all six values unchanged with Nothing as the state.
            Me.AccMgr__Pull_CallsAsync(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        ''' <summary>
        ''' A call over a long date range may stay pending for a while, and the form stays
        ''' responsive because this returns at once.
        ''' </summary>
        Public Overloads Sub AccMgr__Pull_CallsAsync(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            If (Me.AccMgr__Pull_CallsOperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_CallsOperationCompleted = AddressOf Me.OnAccMgr__Pull_CallsOperationCompleted
            End If
            ' The Date values are boxed as they are. Any time-zone conversion happens during
            ' serialization, not here.
            Me.InvokeAsync("AccMgr__Pull_Calls", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnAccMgr__Pull_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AccMgr__Pull_CallsCompleted; the String result is read from the typed
                ' event arguments.
                RaiseEvent AccMgr__Pull_CallsCompleted(Me, New AccMgr__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same six inputs as AccMgr__Pull_Calls. The XmlElement attribute on the return
        ''' value makes the serializer read the response element as base64 text and decode it into
        ''' bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pulsar/actions/AccMgr__Pull_Calls__v2", RequestNamespace:="http://services.example/pulsar/actions/", ResponseNamespace:="http://services.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccMgr__Pull_Calls__v2(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The request side is unchanged from AccMgr__Pull_Calls; only the response type
            ' differs.
            Dim results() As Object = Me.Invoke("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount})
            ' The array holds the decoded bytes, not the base64 text.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String)
            ' Short form with a Nothing state, like the other operations.
            Me.AccMgr__Pull_Calls__v2Async(sCode, sLocs, dStart, dEnd, sRef, sAccount, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completed event's result holds the decoded byte array, as in the synchronous form.
        ''' </summary>
        Public Overloads Sub AccMgr__Pull_Calls__v2Async(ByVal sCode As String, ByVal sLocs As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal sRef As String, ByVal sAccount As String, ByVal userState As Object)
            If (Me.AccMgr__Pull_Calls__v2OperationCompleted Is Nothing) Then
                Me.AccMgr__Pull_Calls__v2OperationCompleted = AddressOf Me.OnAccMgr__Pull_Calls__v2OperationCompleted
            End If
            ' The operation name must keep the __v2 suffix. Without it, the call would pick up the
            ' String-returning operation's SOAP settings.
            Me.InvokeAsync("AccMgr__Pull_Calls__v2", New Object() {sCode, sLocs, dStart, dEnd, sRef, sAccount}, Me.AccMgr__Pull_Calls__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same dispatch rule as the other operations: no subscriber means the bytes and any error
        ''' are discarded.
        ''' </summary>
        Private Sub OnAccMgr__Pull_Calls__v2OperationCompleted(ByVal arg As Object)
            If (Not (Me.AccMgr__Pull_Calls__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded byte array travels inside Results to the typed event arguments.
                RaiseEvent AccMgr__Pull_Calls__v2Completed(Me, New AccMgr__Pull_Calls__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
