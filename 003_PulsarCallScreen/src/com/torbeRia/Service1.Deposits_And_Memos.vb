' Exposes the operations of a remote SOAP service as ordinary methods: a search returning bytes
' and a total, byte payload load and save with a closing call, a version check, deposit and
' expense records passed as strings, memo load and update, and sheet deletion. Each operation has
' a blocking function that calls Invoke and casts the returned object array. It also has two
' asynchronous overloads, the shorter forwarding Nothing as user state. The longer overload stores
' a completion delegate once and starts InvokeAsync, and a private handler raises the typed event
' only when it has subscribers.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Call__Search_3", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_3(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByRef iTotal As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke finds the operation's metadata by this name string, so it must match the
            ' function name carrying the SoapDocumentMethod attribute; renaming one without the
            ' other fails only at run time. Arguments go out in array order, and iTotal is sent
            ' with its incoming value although it is also an output.
            Dim results() As Object = Me.Invoke("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal})
            ' The response array holds the return value at index 0 and the ByRef parameters after
            ' it in declaration order, so index 1 is the server's iTotal, copied back before the
            ' payload is returned.
            iTotal = CType(results(1),Integer)
            ' The payload travelled as base64 text and was decoded by the serializer, so callers
            ' get raw bytes.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer)
            ' With Nothing as user state the completed event cannot tell this search from another
            ' started the same way, so use the longer overload when several may be outstanding.
            ' Here iTotal is only sent; the server's count comes back through the completed
            ' event's results.
            Me.Call__Search_3Async(sCode, sData, iLimit, Historical, Report_Mode, iTotal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and reused afterwards, so
            ' every search on this instance reports through one handler.
            If (Me.Call__Search_3OperationCompleted Is Nothing) Then
                Me.Call__Search_3OperationCompleted = AddressOf Me.OnCall__Search_3OperationCompleted
            End If
            ' InvokeAsync returns at once; when the reply, a fault or a cancellation arrives, the
            ' base class calls the stored delegate with an InvokeCompletedEventArgs and hands
            ' userState back unchanged for matching replies to requests.
            Me.InvokeAsync("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal}, Me.Call__Search_3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished asynchronous search and turns the untyped callback argument into
        ''' the typed Call__Search_3Completed event.
        ''' </summary>
        Private Sub OnCall__Search_3OperationCompleted(ByVal arg As Object)
            ' Call__Search_3CompletedEvent is the backing field Visual Basic creates for the
            ' event; it is Nothing when no handler is attached, and then the result is dropped
            ' without building event arguments.
            If (Not (Me.Call__Search_3CompletedEvent) Is Nothing) Then
                ' InvokeAsync passes InvokeCompletedEventArgs to this callback, which is what
                ' makes the cast hold.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is forwarded, not just index 0, so both the payload and
                ' the returned total stay reachable; a fault travels in Error instead of being
                ' thrown here.
                RaiseEvent Call__Search_3Completed(Me, New Call__Search_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Load__Pulsar", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Pulsar(ByVal sCode As String, ByVal iWhich As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Only sCode and iWhich are sent, and with no ByRef parameters the response carries
            ' just the return value.
            Dim results() As Object = Me.Invoke("Load__Pulsar", New Object() {sCode, iWhich})
            ' Index 0 is the payload, decoded from base64 by the serializer before this cast.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer)
            ' Forwards with Nothing as user state, so concurrent loads started this way are
            ' indistinguishable in the completed event.
            Me.Load__PulsarAsync(sCode, iWhich, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer, ByVal userState As Object)
            ' Same lazy one-time delegate setup as the other operations, so all loads share one
            ' completion path.
            If (Me.Load__PulsarOperationCompleted Is Nothing) Then
                Me.Load__PulsarOperationCompleted = AddressOf Me.OnLoad__PulsarOperationCompleted
            End If
            ' Returns before the reply arrives; the bytes are only reachable through
            ' Load__PulsarCompleted.
            Me.InvokeAsync("Load__Pulsar", New Object() {sCode, iWhich}, Me.Load__PulsarOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__PulsarOperationCompleted(ByVal arg As Object)
            ' With no subscriber the finished load is discarded silently.
            If (Not (Me.Load__PulsarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through so a subscriber can check them before
                ' reading the result.
                RaiseEvent Load__PulsarCompleted(Me, New Load__PulsarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Check__Pulsar_Version", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check__Pulsar_Version(ByVal sCode As String, ByVal sApp As String, ByRef sVer As String, ByRef sReqVer As String, ByRef sRollbackVer As String, ByRef sURL As String) As String
            ' sVer, sReqVer, sRollbackVer and sURL are ByRef: their current values are sent to the
            ' service and then overwritten by the reply.
            Dim results() As Object = Me.Invoke("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL})
            ' Positions 1 to 4 follow the ByRef parameters in signature order, so results(1)
            ' belongs to sVer and results(4) to sURL; these four index assignments must keep that
            ' order.
            sVer = CType(results(1),String)
            sReqVer = CType(results(2),String)
            sRollbackVer = CType(results(3),String)
            sURL = CType(results(4),String)
            ' The status string is returned only after all four outputs are copied, so they are
            ' filled even if the caller ignores the return value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String)
            ' Nothing is forwarded as user state; the four version values are plain inputs in this
            ' form.
            Me.Check__Pulsar_VersionAsync(sCode, sApp, sVer, sReqVer, sRollbackVer, sURL, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String, ByVal userState As Object)
            ' The delegate field is filled once, then reused for every later version check on this
            ' instance.
            If (Me.Check__Pulsar_VersionOperationCompleted Is Nothing) Then
                Me.Check__Pulsar_VersionOperationCompleted = AddressOf Me.OnCheck__Pulsar_VersionOperationCompleted
            End If
            ' Whatever the server sends back for the four version values is reachable only through
            ' the Check__Pulsar_VersionCompleted event arguments, since these parameters are ByVal
            ' here.
            Me.InvokeAsync("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL}, Me.Check__Pulsar_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheck__Pulsar_VersionOperationCompleted(ByVal arg As Object)
            ' No subscriber means the version reply is discarded.
            If (Not (Me.Check__Pulsar_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full results array goes into the event arguments, so the returned string and
                ' all four outputs stay available to the subscriber.
                RaiseEvent Check__Pulsar_VersionCompleted(Me, New Check__Pulsar_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Pulsar__Save", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save(ByVal sCode As String, ByVal sID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' bData is written as base64 text, which grows it by about a third: 3,000 bytes become
            ' 4,000 characters in the request body.
            Dim results() As Object = Me.Invoke("Pulsar__Save", New Object() {sCode, sID, bData})
            ' The service's Boolean outcome is returned directly; a SOAP fault is thrown by Invoke
            ' instead of reaching this line.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte)
            ' Forwards with Nothing as user state, leaving overlapping saves indistinguishable to
            ' the event handler.
            Me.Pulsar__SaveAsync(sCode, sID, bData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte, ByVal userState As Object)
            ' The completion delegate is created on first use and shared by all later saves.
            If (Me.Pulsar__SaveOperationCompleted Is Nothing) Then
                Me.Pulsar__SaveOperationCompleted = AddressOf Me.OnPulsar__SaveOperationCompleted
            End If
            ' The byte array is handed to InvokeAsync and serialized there, so changing its
            ' contents before the request is sent can change what is saved.
            Me.InvokeAsync("Pulsar__Save", New Object() {sCode, sID, bData}, Me.Pulsar__SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__SaveOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the save outcome is dropped.
            If (Not (Me.Pulsar__SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled go into the event arguments, so a failed save shows up there
                ' instead of as an exception.
                RaiseEvent Pulsar__SaveCompleted(Me, New Pulsar__SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Pulsar__Save__Finished", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save__Finished(ByVal sCode As String, ByVal sID As String, ByRef sErr As String) As Boolean
            ' sErr goes out with whatever the caller put in it and is replaced by the server's
            ' value.
            Dim results() As Object = Me.Invoke("Pulsar__Save__Finished", New Object() {sCode, sID, sErr})
            ' Index 1 is the only ByRef output and is assigned before returning, so sErr is
            ' updated whatever the Boolean result.
            sErr = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String)
            ' Nothing as user state; in this form sErr is only sent, and the server's text arrives
            ' through the completed event.
            Me.Pulsar__Save__FinishedAsync(sCode, sID, sErr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String, ByVal userState As Object)
            ' One delegate per instance, created on the first call.
            If (Me.Pulsar__Save__FinishedOperationCompleted Is Nothing) Then
                Me.Pulsar__Save__FinishedOperationCompleted = AddressOf Me.OnPulsar__Save__FinishedOperationCompleted
            End If
            ' Returns immediately; the outcome and the server's error text come back only through
            ' Pulsar__Save__FinishedCompleted.
            Me.InvokeAsync("Pulsar__Save__Finished", New Object() {sCode, sID, sErr}, Me.Pulsar__Save__FinishedOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__Save__FinishedOperationCompleted(ByVal arg As Object)
            ' No handler attached means the outcome is discarded.
            If (Not (Me.Pulsar__Save__FinishedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries both the Boolean and the returned sErr, so the subscriber can
                ' read either.
                RaiseEvent Pulsar__Save__FinishedCompleted(Me, New Pulsar__Save__FinishedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Insert", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sData is sent as a single string; its layout is left to the service.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Insert", New Object() {sCode, sData})
            ' The result at index 0 is a Long, the same type that Deposits_Expenses__Remove and
            ' Deposits_Expenses__Update_Comments take as lID.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Nothing is passed as user state for this insert.
            Me.Deposits_Expenses__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for inserts.
            If (Me.Deposits_Expenses__InsertOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__InsertOperationCompleted = AddressOf Me.OnDeposits_Expenses__InsertOperationCompleted
            End If
            ' The Long result reaches callers only through Deposits_Expenses__InsertCompleted.
            Me.InvokeAsync("Deposits_Expenses__Insert", New Object() {sCode, sData}, Me.Deposits_Expenses__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__InsertOperationCompleted(ByVal arg As Object)
            ' No subscriber means the insert result is dropped.
            If (Not (Me.Deposits_Expenses__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the results array, error and cancellation flag for the subscriber.
                RaiseEvent Deposits_Expenses__InsertCompleted(Me, New Deposits_Expenses__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Load", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Load(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' dStart and dEnd are Date values that the XML serializer writes as dateTime, so their
            ' time parts are sent as well as the day.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd})
            ' The records come back as one string at index 0, for the caller to parse.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards with Nothing as user state.
            Me.Deposits_Expenses__LoadAsync(sCode, sTech, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The delegate is stored once and reused for every later load of this kind.
            If (Me.Deposits_Expenses__LoadOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__LoadOperationCompleted = AddressOf Me.OnDeposits_Expenses__LoadOperationCompleted
            End If
            ' The argument order sCode, sTech, dStart, dEnd must match the synchronous call and
            ' the method signature.
            Me.InvokeAsync("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd}, Me.Deposits_Expenses__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__LoadOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the loaded string is discarded.
            If (Not (Me.Deposits_Expenses__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The loaded string is reachable through the event arguments built from
                ' invokeArgs.Results.
                RaiseEvent Deposits_Expenses__LoadCompleted(Me, New Deposits_Expenses__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Update", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Sends the whole record as one string; the Boolean result reports the service's
            ' outcome.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update", New Object() {sCode, sData})
            ' Index 0 is the only value in the response because no parameter is ByRef.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            ' Nothing as user state; use the longer overload to tell overlapping updates apart.
            Me.Deposits_Expenses__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' One completion delegate per instance, created on first use.
            If (Me.Deposits_Expenses__UpdateOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__UpdateOperationCompleted = AddressOf Me.OnDeposits_Expenses__UpdateOperationCompleted
            End If
            ' Returns before the update finishes; its result is reported by
            ' Deposits_Expenses__UpdateCompleted.
            Me.InvokeAsync("Deposits_Expenses__Update", New Object() {sCode, sData}, Me.Deposits_Expenses__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__UpdateOperationCompleted(ByVal arg As Object)
            ' No handler means the update outcome is dropped.
            If (Not (Me.Deposits_Expenses__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fault travels in Error rather than being thrown on this path.
                RaiseEvent Deposits_Expenses__UpdateCompleted(Me, New Deposits_Expenses__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Remove", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Remove(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' lID is a 64-bit Long, matching the type returned by Deposits_Expenses__Insert.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Remove", New Object() {sCode, lID})
            ' The Boolean outcome at index 0 is returned as sent.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing as user state.
            Me.Deposits_Expenses__RemoveAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Shared delegate, stored on the first asynchronous remove.
            If (Me.Deposits_Expenses__RemoveOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__RemoveOperationCompleted = AddressOf Me.OnDeposits_Expenses__RemoveOperationCompleted
            End If
            ' The remove result arrives only through Deposits_Expenses__RemoveCompleted.
            Me.InvokeAsync("Deposits_Expenses__Remove", New Object() {sCode, lID}, Me.Deposits_Expenses__RemoveOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__RemoveOperationCompleted(ByVal arg As Object)
            ' No subscriber means the remove outcome is discarded.
            If (Not (Me.Deposits_Expenses__RemoveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error and cancellation on to the subscriber.
                RaiseEvent Deposits_Expenses__RemoveCompleted(Me, New Deposits_Expenses__RemoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Deposits_Expenses__Update_Comments", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update_Comments(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long) As Boolean
            ' Unlike most operations here, the text comes before the identifier: sComments, then
            ' lID, in the same order as the signature.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID})
            ' Index 0 holds the Boolean outcome.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long)
            ' Nothing as user state.
            Me.Deposits_Expenses__Update_CommentsAsync(sCode, sComments, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long, ByVal userState As Object)
            ' Delegate created once and then reused.
            If (Me.Deposits_Expenses__Update_CommentsOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__Update_CommentsOperationCompleted = AddressOf Me.OnDeposits_Expenses__Update_CommentsOperationCompleted
            End If
            ' The argument array keeps the sComments, lID order used by the synchronous call.
            Me.InvokeAsync("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID}, Me.Deposits_Expenses__Update_CommentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__Update_CommentsOperationCompleted(ByVal arg As Object)
            ' Without a handler the outcome is dropped.
            If (Not (Me.Deposits_Expenses__Update_CommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled reach the subscriber through the event arguments.
                RaiseEvent Deposits_Expenses__Update_CommentsCompleted(Me, New Deposits_Expenses__Update_CommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/memos__Load", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' Requests one record by its Long identifier.
            Dim results() As Object = Me.Invoke("memos__Load", New Object() {sCode, lID})
            ' The memo comes back as a single string at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing as user state.
            Me.memos__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Lazily stores the shared delegate for memo loads.
            If (Me.memos__LoadOperationCompleted Is Nothing) Then
                Me.memos__LoadOperationCompleted = AddressOf Me.Onmemos__LoadOperationCompleted
            End If
            ' The memo text is delivered only through memos__LoadCompleted.
            Me.InvokeAsync("memos__Load", New Object() {sCode, lID}, Me.memos__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__LoadOperationCompleted(ByVal arg As Object)
            ' No subscriber means the loaded memo is discarded.
            If (Not (Me.memos__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed event arguments from the base class's completion data.
                RaiseEvent memos__LoadCompleted(Me, New memos__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/memos__Update", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Update(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As Boolean
            ' sData comes before lID, matching the signature order.
            Dim results() As Object = Me.Invoke("memos__Update", New Object() {sCode, sData, lID})
            ' Index 0 holds the Boolean outcome of the update.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            ' Nothing as user state.
            Me.memos__UpdateAsync(sCode, sData, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            ' Delegate created on first use and shared by later memo updates.
            If (Me.memos__UpdateOperationCompleted Is Nothing) Then
                Me.memos__UpdateOperationCompleted = AddressOf Me.Onmemos__UpdateOperationCompleted
            End If
            ' Returns immediately; the outcome is reported by memos__UpdateCompleted.
            Me.InvokeAsync("memos__Update", New Object() {sCode, sData, lID}, Me.memos__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__UpdateOperationCompleted(ByVal arg As Object)
            ' No handler means the update outcome is dropped.
            If (Not (Me.memos__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error and cancellation are forwarded unchanged.
                RaiseEvent memos__UpdateCompleted(Me, New memos__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.service.example/pulsar/actions/Sheets__Delete", RequestNamespace:="http://wser.service.example/pulsar/actions/", ResponseNamespace:="http://wser.service.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' Sends the sheet identifier as a Long along with sCode.
            Dim results() As Object = Me.Invoke("Sheets__Delete", New Object() {sCode, lID})
            ' Index 0 is the Boolean outcome of the delete.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing as user state.
            Me.Sheets__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The delegate is stored once per instance.
            If (Me.Sheets__DeleteOperationCompleted Is Nothing) Then
                Me.Sheets__DeleteOperationCompleted = AddressOf Me.OnSheets__DeleteOperationCompleted
            End If
            ' The delete result reaches callers only through Sheets__DeleteCompleted.
            Me.InvokeAsync("Sheets__Delete", New Object() {sCode, lID}, Me.Sheets__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__DeleteOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the delete outcome is discarded.
            If (Not (Me.Sheets__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A fault or cancellation is reported through Error and Cancelled rather than
                ' thrown.
                RaiseEvent Sheets__DeleteCompleted(Me, New Sheets__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
