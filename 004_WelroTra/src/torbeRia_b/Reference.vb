' Option Strict Off lets the file lean on implicit late binding, but every reply value is still
' narrowed by an explicit CType. Service1 is a SOAP client proxy over SoapHttpClientProtocol, and
' each remote operation reaches the service in up to three ways. A blocking function passes the
' arguments to Invoke and casts element 0 of the reply array. A short Async overload forwards to
' one that takes userState. That overload lazily caches a completion delegate and calls
' InvokeAsync, whose callback raises a typed Completed event only when handlers are attached. The
' CompletedEventArgs classes keep the raw reply array and rethrow any stored error or cancellation
' when a result property is read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Billable_Profiles__UpdateAsync(ByVal sCode As String, ByVal sTitle As String, ByVal sCTypes As String, ByVal lID As Long, ByVal oRate As Double, ByVal userState As Object)
            ' The completion delegate is created only on the first call and kept in a field, so
            ' later calls on the same proxy reuse one SendOrPostCallback. It must exist before
            ' InvokeAsync runs, because InvokeAsync stores it to call once the response arrives.
            If (Me.Billable_Profiles__UpdateOperationCompleted Is Nothing) Then
                Me.Billable_Profiles__UpdateOperationCompleted = AddressOf Me.OnBillable_Profiles__UpdateOperationCompleted
            End If
            ' The array is positional. sCode, sTitle, sCTypes, lID and oRate must keep the order
            ' of the method's parameters, since element i is serialized as parameter i of the
            ' request. InvokeAsync returns at once. userState comes back on the event args, and
            ' CancelAsync finds the pending call by it.
            Me.InvokeAsync("Billable_Profiles__Update", New Object() {sCode, sTitle, sCTypes, lID, oRate}, Me.Billable_Profiles__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call finishes, on the synchronization context captured by
        ''' InvokeAsync (for example a form's UI thread), not necessarily on the thread that read
        ''' the response.
        ''' </summary>
        Private Sub OnBillable_Profiles__UpdateOperationCompleted(ByVal arg As Object)
            ' VB backs each event with a hidden delegate field named after the event plus "Event".
            ' When that field is Nothing, no handler is attached and the outcome is dropped
            ' without building any event args.
            If (Not (Me.Billable_Profiles__UpdateCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs boxed as Object; any
                ' other object would make this cast throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged. When Error is set
                ' or the call was cancelled, Results can be Nothing, so handlers should test Error
                ' and Cancelled before using the result.
                RaiseEvent Billable_Profiles__UpdateCompleted(Me, New Billable_Profiles__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Billable_Profiles__Load", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Profiles__Load(ByVal sCode As String) As String
            ' Invoke blocks until the reply arrives and returns the reply's output values as an
            ' object array, with the operation's return value at index 0. A SOAP fault or a
            ' transport failure is thrown here as an exception, so nothing is returned on failure.
            Dim results() As Object = Me.Invoke("Billable_Profiles__Load", New Object() {sCode})
            ' Casting Object to String turns a nil or absent return into Nothing, not "". Callers
            ' that test only for an empty string will miss it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billable_Profiles__LoadAsync(ByVal sCode As String)
            ' Passes Nothing as userState. Calls started this way cannot be told apart in the
            ' Completed handler, and CancelAsync cannot target one of them.
            Me.Billable_Profiles__LoadAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billable_Profiles__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' Same one-time setup as the other async wrappers. After the first call the field
            ' stays set for the life of the proxy, so this test only creates a delegate once.
            If (Me.Billable_Profiles__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Profiles__LoadOperationCompleted = AddressOf Me.OnBillable_Profiles__LoadOperationCompleted
            End If
            ' The one-element array carries sCode. The reply reaches
            ' OnBillable_Profiles__LoadOperationCompleted through the cached delegate.
            Me.InvokeAsync("Billable_Profiles__Load", New Object() {sCode}, Me.Billable_Profiles__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the untyped base-class completion into the Billable_Profiles__LoadCompleted event,
        ''' carrying a String result.
        ''' </summary>
        Private Sub OnBillable_Profiles__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Profiles__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Profiles__LoadCompleted(Me, New Billable_Profiles__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Billable_Accounts__Insert", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Insert(ByVal sCode As String, ByVal sData As String) As Boolean
            ' The two values map by position to sCode and sData. Swapping them would send each
            ' string under the other's element name, and the service would see no error.
            Dim results() As Object = Me.Invoke("Billable_Accounts__Insert", New Object() {sCode, sData})
            ' The Boolean comes from unboxing results(0). If that element were Nothing, CType
            ' would yield False, which looks the same as a genuine False reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billable_Accounts__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with userState Nothing, like the other short overloads.
            Me.Billable_Accounts__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billable_Accounts__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Caches the Insert completion delegate on the first asynchronous Insert only.
            If (Me.Billable_Accounts__InsertOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__InsertOperationCompleted = AddressOf Me.OnBillable_Accounts__InsertOperationCompleted
            End If
            ' Sends the same two-element array as the blocking Billable_Accounts__Insert. Only the
            ' callback path differs.
            Me.InvokeAsync("Billable_Accounts__Insert", New Object() {sCode, sData}, Me.Billable_Accounts__InsertOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached after an asynchronous Insert. Its Boolean outcome is visible only to subscribers
        ''' of Billable_Accounts__InsertCompleted.
        ''' </summary>
        Private Sub OnBillable_Accounts__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Accounts__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Accounts__InsertCompleted(Me, New Billable_Accounts__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Billable_Accounts__Update", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Update has the same shape as Insert: two strings in, a Boolean out. Only the
            ' operation name passed to Invoke differs.
            Dim results() As Object = Me.Invoke("Billable_Accounts__Update", New Object() {sCode, sData})
            ' Same False-on-Nothing behaviour as Insert's result cast.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billable_Accounts__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Billable_Accounts__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billable_Accounts__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Keeps its own delegate field, separate from Insert's, so each operation raises only
            ' its own Completed event.
            If (Me.Billable_Accounts__UpdateOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__UpdateOperationCompleted = AddressOf Me.OnBillable_Accounts__UpdateOperationCompleted
            End If
            Me.InvokeAsync("Billable_Accounts__Update", New Object() {sCode, sData}, Me.Billable_Accounts__UpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handlers of Billable_Accounts__UpdateCompleted receive whatever userState was given to
        ''' Billable_Accounts__UpdateAsync.
        ''' </summary>
        Private Sub OnBillable_Accounts__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Accounts__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Accounts__UpdateCompleted(Me, New Billable_Accounts__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Billable_Accounts__Load", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Accounts__Load(ByVal sCode As String) As String
            ' The first argument to Invoke must equal this method's name. The base class looks up
            ' the SOAP metadata from the attribute on the method with that name, so renaming the
            ' method without changing the string breaks the call.
            Dim results() As Object = Me.Invoke("Billable_Accounts__Load", New Object() {sCode})
            ' Returns the service's string as is; the proxy does no parsing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billable_Accounts__LoadAsync(ByVal sCode As String)
            Me.Billable_Accounts__LoadAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billable_Accounts__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            ' Lazy creation as elsewhere. Concurrent first calls from two threads could each
            ' assign a delegate, and either one works, since both point to the same handler.
            If (Me.Billable_Accounts__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Accounts__LoadOperationCompleted = AddressOf Me.OnBillable_Accounts__LoadOperationCompleted
            End If
            ' Only sCode is sent; the reply string comes back through
            ' Billable_Accounts__LoadCompleted.
            Me.InvokeAsync("Billable_Accounts__Load", New Object() {sCode}, Me.Billable_Accounts__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnBillable_Accounts__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Accounts__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Accounts__LoadCompleted(Me, New Billable_Accounts__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Billable_Location_800__Load", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billable_Location_800__Load(ByVal sCode As String) As String
            ' Same signature and reply type as Billable_Accounts__Load. Only the operation name,
            ' and so the SOAPAction header sent, differs.
            Dim results() As Object = Me.Invoke("Billable_Location_800__Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String)
            ' Short overload, userState Nothing.
            Me.Billable_Location_800__LoadAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billable_Location_800__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Billable_Location_800__LoadOperationCompleted Is Nothing) Then
                Me.Billable_Location_800__LoadOperationCompleted = AddressOf Me.OnBillable_Location_800__LoadOperationCompleted
            End If
            ' Dispatches the Billable_Location_800__Load request without blocking the caller.
            Me.InvokeAsync("Billable_Location_800__Load", New Object() {sCode}, Me.Billable_Location_800__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Billable_Location_800__LoadCompleted only when at least one handler is attached.
        ''' </summary>
        Private Sub OnBillable_Location_800__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billable_Location_800__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Billable_Location_800__LoadCompleted(Me, New Billable_Location_800__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Change_Call__Add_Notes", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Add_Notes(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String) As Boolean
            ' Sends four values: sCode, Call_ID, sNotes and sOwner. Call_ID is a 64-bit Long
            ' serialized as xs:long, so IDs above the Integer range (2,147,483,647) pass through
            ' intact.
            Dim results() As Object = Me.Invoke("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner})
            ' A False reply and a missing value both come out as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String)
            ' Forwards all four arguments plus Nothing for userState.
            Me.Change_Call__Add_NotesAsync(sCode, Call_ID, sNotes, sOwner, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Change_Call__Add_NotesAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sNotes As String, ByVal sOwner As String, ByVal userState As Object)
            If (Me.Change_Call__Add_NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__Add_NotesOperationCompleted = AddressOf Me.OnChange_Call__Add_NotesOperationCompleted
            End If
            ' The array order matches the blocking call's, so both paths send identical SOAP
            ' bodies.
            Me.InvokeAsync("Change_Call__Add_Notes", New Object() {sCode, Call_ID, sNotes, sOwner}, Me.Change_Call__Add_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for Add_Notes; the Boolean outcome is reachable only through the event args.
        ''' </summary>
        Private Sub OnChange_Call__Add_NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__Add_NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__Add_NotesCompleted(Me, New Change_Call__Add_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Change_Call__TUpdate", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__TUpdate(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer) As Boolean
            ' Five positional values. iBilling is a 32-bit Integer, so anything between
            ' -2,147,483,648 and 2,147,483,647 is sent unchanged.
            Dim results() As Object = Me.Invoke("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer)
            ' Short overload that supplies Nothing as userState after the five service arguments.
            Me.Change_Call__TUpdateAsync(sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Change_Call__TUpdateAsync(ByVal sCode As String, ByVal Call_ID As Long, ByVal sDispatch_Center As String, ByVal sDispatched_By As String, ByVal iBilling As Integer, ByVal userState As Object)
            If (Me.Change_Call__TUpdateOperationCompleted Is Nothing) Then
                Me.Change_Call__TUpdateOperationCompleted = AddressOf Me.OnChange_Call__TUpdateOperationCompleted
            End If
            ' Carries the same five values asynchronously. Reordering sDispatch_Center and
            ' sDispatched_By would silently swap them on the service side.
            Me.InvokeAsync("Change_Call__TUpdate", New Object() {sCode, Call_ID, sDispatch_Center, sDispatched_By, iBilling}, Me.Change_Call__TUpdateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for TUpdate, raised on the captured context like the other handlers.
        ''' </summary>
        Private Sub OnChange_Call__TUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__TUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__TUpdateCompleted(Me, New Change_Call__TUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Change_Call__Notes", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Change_Call__Notes(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String) As String
            ' Unlike Add_Notes and TUpdate, this Change_Call operation replies with a String, cast
            ' from results(0).
            Dim results() As Object = Me.Invoke("Change_Call__Notes", New Object() {sCode, lID, sNotes})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String)
            ' Forwards with userState Nothing.
            Me.Change_Call__NotesAsync(sCode, lID, sNotes, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Change_Call__NotesAsync(ByVal sCode As String, ByVal lID As Long, ByVal sNotes As String, ByVal userState As Object)
            If (Me.Change_Call__NotesOperationCompleted Is Nothing) Then
                Me.Change_Call__NotesOperationCompleted = AddressOf Me.OnChange_Call__NotesOperationCompleted
            End If
            ' Three values: sCode, the 64-bit lID and sNotes.
            Me.InvokeAsync("Change_Call__Notes", New Object() {sCode, lID, sNotes}, Me.Change_Call__NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Feeds Change_Call__NotesCompleted; a Nothing result reaches handlers as Nothing.
        ''' </summary>
        Private Sub OnChange_Call__NotesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Change_Call__NotesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Change_Call__NotesCompleted(Me, New Change_Call__NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/AddNew__Admin_Area__GetData", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNew__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            ' oLocID is a Single, exact for whole numbers only up to 16,777,216. For example,
            ' 16,777,217 is stored and sent as 16,777,216 before Invoke ever sees it.
            Dim results() As Object = Me.Invoke("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            ' Forwards to the userState overload, keeping oLocID as a Single.
            Me.AddNew__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddNew__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.AddNew__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.AddNew__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnAddNew__Admin_Area__GetDataOperationCompleted
            End If
            ' The Single is boxed into the array and serialized as xs:float, so the service
            ' receives the already-rounded value.
            Me.InvokeAsync("AddNew__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.AddNew__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for AddNew__Admin_Area__GetData, carrying a String result.
        ''' </summary>
        Private Sub OnAddNew__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddNew__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddNew__Admin_Area__GetDataCompleted(Me, New AddNew__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Update__Admin_Area__GetData", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update__Admin_Area__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single) As String
            ' Same parameters and reply type as AddNew__Admin_Area__GetData, including the Single
            ' precision limit on oLocID. Only the operation name differs.
            Dim results() As Object = Me.Invoke("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single)
            ' Short overload, userState Nothing.
            Me.Update__Admin_Area__GetDataAsync(sCode, sWhat, oLocID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update__Admin_Area__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oLocID As Single, ByVal userState As Object)
            If (Me.Update__Admin_Area__GetDataOperationCompleted Is Nothing) Then
                Me.Update__Admin_Area__GetDataOperationCompleted = AddressOf Me.OnUpdate__Admin_Area__GetDataOperationCompleted
            End If
            ' Async counterpart of Update__Admin_Area__GetData with the same three-element array.
            Me.InvokeAsync("Update__Admin_Area__GetData", New Object() {sCode, sWhat, oLocID}, Me.Update__Admin_Area__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Update__Admin_Area__GetDataCompleted only when it has subscribers.
        ''' </summary>
        Private Sub OnUpdate__Admin_Area__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Update__Admin_Area__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Update__Admin_Area__GetDataCompleted(Me, New Update__Admin_Area__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.monitoring.example/pulsar/actions/Delete__Admin_Area_Delete", RequestNamespace:="http://wser.monitoring.example/pulsar/actions/", ResponseNamespace:="http://wser.monitoring.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Delete__Admin_Area_Delete(ByVal sCode As String, ByVal sWhat As String) As String
            ' Sends sCode and sWhat. The reply is a String rather than a Boolean, so any success
            ' signal is carried in its text.
            Dim results() As Object = Me.Invoke("Delete__Admin_Area_Delete", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with userState Nothing. A call started here cannot be cancelled singly by
            ' state.
            Me.Delete__Admin_Area_DeleteAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Delete__Admin_Area_DeleteAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            If (Me.Delete__Admin_Area_DeleteOperationCompleted Is Nothing) Then
                Me.Delete__Admin_Area_DeleteOperationCompleted = AddressOf Me.OnDelete__Admin_Area_DeleteOperationCompleted
            End If
            ' Dispatches the delete request; control returns before the service acts.
            Me.InvokeAsync("Delete__Admin_Area_Delete", New Object() {sCode, sWhat}, Me.Delete__Admin_Area_DeleteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for Delete__Admin_Area_Delete.
        ''' </summary>
        Private Sub OnDelete__Admin_Area_DeleteOperationCompleted(ByVal arg As Object)
            If (Not (Me.Delete__Admin_Area_DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Delete__Admin_Area_DeleteCompleted(Me, New Delete__Admin_Area_DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call registered under this userState. Its Completed
            ' event then reports Cancelled = True, and reading its result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Reports True only for an absolute URL whose host is localhost in any letter case and
        ''' whose port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty return False before any Uri is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Constructing the Uri throws UriFormatException for relative or malformed text such
            ' as "service.asmx", so such input never reaches the port test.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_v2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw reply array from InvokeCompletedEventArgs.Results. It may be Nothing when the
        ''' call failed or was cancelled.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these args. The base constructor keeps
        ''' the error, cancellation flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error if
                ' one is set, or an InvalidOperationException if the call was cancelled. That
                ' happens before the array, which may then be Nothing, is indexed.
                Me.RaiseExceptionIfNecessary
                ' Index 0 holds the operation's return value; a nil reply reads as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_TotalsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array exactly as passed in; it is never copied or modified afterwards.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array after the base class has recorded the error and cancellation state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a failed or cancelled call throws instead of returning.
                Me.RaiseExceptionIfNecessary
                ' String result from element 0 of the reply array.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_Totals__By_dateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for Punch_Points__Load_Totals__By_date.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps a reference to the caller's array rather than a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against reading a failed or cancelled reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__Load_Totals__By_date__v3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the v3 date totals operation.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws the stored error or the cancellation before indexing.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Punch_Points__InsertCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array whose element 0 holds a 64-bit value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Long
            Get
                ' Without this guard a failed call would surface as a NullReferenceException on
                ' Nothing results, which hides the real error.
                Me.RaiseExceptionIfNecessary
                ' Unboxes element 0 as a Long. A Nothing element would read as 0.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load_Personnel_SEC_Ver_3CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array with two used slots: the return value, then one output value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is the operation's return value.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ER() As String
            Get
                ' Each property guards on its own, so reading ER alone still throws on a failed or
                ' cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Element 1 is the first value after the return value, which Invoke places in
                ' declaration order.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Load_Personnel_SEC_Ver_4CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same two-slot layout as the Ver_3 args.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Return value from element 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ER() As String
            Get
                ' Guard repeated for the second property.
                Me.RaiseExceptionIfNecessary
                ' Second reply value, read from index 1 as a String.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
End Namespace
