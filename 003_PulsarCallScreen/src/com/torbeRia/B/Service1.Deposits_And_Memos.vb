' Client-side proxy operations that each send one SOAP request to a remote web service and turn
' its reply back into .NET values. They cover searches, binary loads and saves, version checks,
' deposit and expense records, memos and sheet deletion. Each operation comes in three forms: a
' blocking function that calls Invoke and unpacks the reply array, an async overload without user
' state that forwards Nothing, and an async overload that starts InvokeAsync with a completion
' callback created on first use. When the reply arrives, the private completion handler wraps the
' results in a typed event-args object and raises the matching Completed event, so callers of the
' async forms must attach a handler before the call to see any outcome.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Call__Search_3", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Call__Search_3(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByRef iTotal As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke serialises the six values, in this order, as child elements of the wrapped
            ' request and blocks until the reply comes back. A SOAP fault surfaces here as an
            ' exception, before iTotal is assigned. iTotal is sent as well because a ByRef
            ' parameter travels both ways.
            Dim results() As Object = Me.Invoke("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal})
            ' The reply array holds the return value first and the ByRef values after it, so the
            ' server's total lands at index 1. If that element is Nothing, CType gives 0 rather
            ' than failing.
            iTotal = CType(results(1),Integer)
            ' The bytes travel as base64 text in the XML and the serializer decodes them into a
            ' Byte array. If index 0 holds Nothing, the cast returns Nothing, so callers must
            ' check before reading the length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer)
            ' iTotal is only an input in the async forms; the updated total comes back in the
            ' completion event's results, not through this argument.
            Me.Call__Search_3Async(sCode, sData, iLimit, Historical, Report_Mode, iTotal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Call__Search_3Async(ByVal sCode As String, ByVal sData As String, ByVal iLimit As Integer, ByVal Historical As Boolean, ByVal Report_Mode As Boolean, ByVal iTotal As Integer, ByVal userState As Object)
            ' The callback delegate is created once and kept in the field, so later async calls
            ' reuse the same SendOrPostCallback instead of building a new one each time.
            If (Me.Call__Search_3OperationCompleted Is Nothing) Then
                Me.Call__Search_3OperationCompleted = AddressOf Me.OnCall__Search_3OperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or an error arrives, the callback is
            ' posted through the synchronization context captured at this call, so a caller on a
            ' UI thread receives the event on that thread.
            Me.InvokeAsync("Call__Search_3", New Object() {sCode, sData, iLimit, Historical, Report_Mode, iTotal}, Me.Call__Search_3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the untyped callback argument into the typed Call__Search_3Completed event.
        ''' </summary>
        Private Sub OnCall__Search_3OperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing when no handler is attached; in that case the
            ' reply, including any error, is dropped without notice.
            If (Not (Me.Call__Search_3CompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync passes an InvokeCompletedEventArgs to its
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same array the blocking form unpacks, with the bytes at index 0
                ' and the total at index 1. Error and Cancelled are passed along so the handler
                ' can tell a failed or cancelled call from a good one.
                RaiseEvent Call__Search_3Completed(Me, New Call__Search_3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Load__Pulsar", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Pulsar(ByVal sCode As String, ByVal iWhich As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Only two values are sent, and the reply has no ByRef part, so the payload is the
            ' single element at index 0.
            Dim results() As Object = Me.Invoke("Load__Pulsar", New Object() {sCode, iWhich})
            ' Decoded from base64 by the serializer; Nothing if the reply carried no payload.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer)
            ' Forwards with no user state, which leaves the handler nothing to tell overlapping
            ' Load__Pulsar calls apart.
            Me.Load__PulsarAsync(sCode, iWhich, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__PulsarAsync(ByVal sCode As String, ByVal iWhich As Integer, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations; the
            ' delegate points at the private handler below.
            If (Me.Load__PulsarOperationCompleted Is Nothing) Then
                Me.Load__PulsarOperationCompleted = AddressOf Me.OnLoad__PulsarOperationCompleted
            End If
            ' The argument array must keep the same order as the blocking call, because both forms
            ' build the same wrapped request.
            Me.InvokeAsync("Load__Pulsar", New Object() {sCode, iWhich}, Me.Load__PulsarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured by InvokeAsync once the Load__Pulsar reply or error
        ''' arrives.
        ''' </summary>
        Private Sub OnLoad__PulsarOperationCompleted(ByVal arg As Object)
            ' With no subscriber, nothing is raised and the downloaded bytes are discarded.
            If (Not (Me.Load__PulsarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler reads the payload from index 0 of Results, the same position the
                ' blocking form uses.
                RaiseEvent Load__PulsarCompleted(Me, New Load__PulsarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Check__Pulsar_Version", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check__Pulsar_Version(ByVal sCode As String, ByVal sApp As String, ByRef sVer As String, ByRef sReqVer As String, ByRef sRollbackVer As String, ByRef sURL As String) As String
            ' All four ByRef strings go out with the request too, so their current values reach
            ' the server before the reply overwrites them.
            Dim results() As Object = Me.Invoke("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL})
            ' Indexes 1 to 4 follow the order of the ByRef parameters in the signature. Reordering
            ' those parameters without changing these indexes would put each reply value into the
            ' wrong variable.
            sVer = CType(results(1),String)
            sReqVer = CType(results(2),String)
            sRollbackVer = CType(results(3),String)
            ' Each cast of a missing element gives Nothing, so any of the four strings can come
            ' back as Nothing rather than empty.
            sURL = CType(results(4),String)
            ' The string return value sits at index 0, ahead of the ByRef values.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String)
            ' The ByRef values of the blocking form become plain inputs here. The server's values
            ' are read from the completion event's Results at indexes 1 to 4.
            Me.Check__Pulsar_VersionAsync(sCode, sApp, sVer, sReqVer, sRollbackVer, sURL, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Check__Pulsar_VersionAsync(ByVal sCode As String, ByVal sApp As String, ByVal sVer As String, ByVal sReqVer As String, ByVal sRollbackVer As String, ByVal sURL As String, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Check__Pulsar_VersionOperationCompleted Is Nothing) Then
                Me.Check__Pulsar_VersionOperationCompleted = AddressOf Me.OnCheck__Pulsar_VersionOperationCompleted
            End If
            ' Sends the same six values in the same order as the blocking form.
            Me.InvokeAsync("Check__Pulsar_Version", New Object() {sCode, sApp, sVer, sReqVer, sRollbackVer, sURL}, Me.Check__Pulsar_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheck__Pulsar_VersionOperationCompleted(ByVal arg As Object)
            ' No handler attached means the version reply is dropped.
            If (Not (Me.Check__Pulsar_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results keeps the blocking layout: the returned string at index 0 and the four
                ' strings after it.
                RaiseEvent Check__Pulsar_VersionCompleted(Me, New Check__Pulsar_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Pulsar__Save", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save(ByVal sCode As String, ByVal sID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' The attribute on bData makes the serializer send the byte array as base64 text
            ' inside the request element.
            Dim results() As Object = Me.Invoke("Pulsar__Save", New Object() {sCode, sID, bData})
            ' CType of Nothing to Boolean gives False, and the caller cannot tell that apart from
            ' an explicit False in the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte)
            ' Forwards with no user state; the byte array is handed on as is, not copied.
            Me.Pulsar__SaveAsync(sCode, sID, bData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Pulsar__SaveAsync(ByVal sCode As String, ByVal sID As String, ByVal bData() As Byte, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Pulsar__SaveOperationCompleted Is Nothing) Then
                Me.Pulsar__SaveOperationCompleted = AddressOf Me.OnPulsar__SaveOperationCompleted
            End If
            ' The byte array is serialised when the request is built, so changing it after this
            ' call returns may race with that work.
            Me.InvokeAsync("Pulsar__Save", New Object() {sCode, sID, bData}, Me.Pulsar__SaveOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__SaveOperationCompleted(ByVal arg As Object)
            ' No subscriber means the save result is discarded.
            If (Not (Me.Pulsar__SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler finds the Boolean result at index 0 of Results.
                RaiseEvent Pulsar__SaveCompleted(Me, New Pulsar__SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Pulsar__Save__Finished", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Pulsar__Save__Finished(ByVal sCode As String, ByVal sID As String, ByRef sErr As String) As Boolean
            ' sErr is sent in and read back, so after the call it holds whatever the server put at
            ' index 1, not what the caller passed.
            Dim results() As Object = Me.Invoke("Pulsar__Save__Finished", New Object() {sCode, sID, sErr})
            ' Replaced even when the call succeeds; if index 1 holds Nothing, sErr becomes
            ' Nothing.
            sErr = CType(results(1),String)
            ' The Boolean result sits at index 0; a missing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String)
            ' sErr is only an input here; the server's text comes back at index 1 of the
            ' completion event's Results.
            Me.Pulsar__Save__FinishedAsync(sCode, sID, sErr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Pulsar__Save__FinishedAsync(ByVal sCode As String, ByVal sID As String, ByVal sErr As String, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Pulsar__Save__FinishedOperationCompleted Is Nothing) Then
                Me.Pulsar__Save__FinishedOperationCompleted = AddressOf Me.OnPulsar__Save__FinishedOperationCompleted
            End If
            ' The argument order matches the blocking form, so the request has the same shape.
            Me.InvokeAsync("Pulsar__Save__Finished", New Object() {sCode, sID, sErr}, Me.Pulsar__Save__FinishedOperationCompleted, userState)
        End Sub
        
        Private Sub OnPulsar__Save__FinishedOperationCompleted(ByVal arg As Object)
            ' No subscriber means the result and the server's text are both dropped.
            If (Not (Me.Pulsar__Save__FinishedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Pulsar__Save__FinishedCompleted(Me, New Pulsar__Save__FinishedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Deposits_Expenses__Insert", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Insert(ByVal sCode As String, ByVal sData As String) As Long
            ' sData is sent as a single string, so its content and format are left to the caller
            ' and the server.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Insert", New Object() {sCode, sData})
            ' The Long return value is at index 0; if that element is Nothing, CType gives 0.
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String)
            ' Forwards with no user state.
            Me.Deposits_Expenses__InsertAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Deposits_Expenses__InsertOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__InsertOperationCompleted = AddressOf Me.OnDeposits_Expenses__InsertOperationCompleted
            End If
            ' The Long result reaches the handler at index 0 of Results.
            Me.InvokeAsync("Deposits_Expenses__Insert", New Object() {sCode, sData}, Me.Deposits_Expenses__InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__InsertOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned Long is lost.
            If (Not (Me.Deposits_Expenses__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Deposits_Expenses__InsertCompleted(Me, New Deposits_Expenses__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Deposits_Expenses__Load", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Load(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Both Date values are serialised as XML dateTime elements, in the order sTech,
            ' dStart, dEnd after sCode.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd})
            ' The reply string is returned unparsed; a missing element becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards with no user state.
            Me.Deposits_Expenses__LoadAsync(sCode, sTech, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__LoadAsync(ByVal sCode As String, ByVal sTech As String, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Deposits_Expenses__LoadOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__LoadOperationCompleted = AddressOf Me.OnDeposits_Expenses__LoadOperationCompleted
            End If
            ' The Date values are serialised the same way as in the blocking form.
            Me.InvokeAsync("Deposits_Expenses__Load", New Object() {sCode, sTech, dStart, dEnd}, Me.Deposits_Expenses__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__LoadOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the loaded string is discarded.
            If (Not (Me.Deposits_Expenses__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Deposits_Expenses__LoadCompleted(Me, New Deposits_Expenses__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Deposits_Expenses__Update", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update(ByVal sCode As String, ByVal sData As String) As Boolean
            ' Same two-string request shape as Deposits_Expenses__Insert, but the reply is a
            ' Boolean.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update", New Object() {sCode, sData})
            ' A missing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String)
            Me.Deposits_Expenses__UpdateAsync(sCode, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Deposits_Expenses__UpdateOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__UpdateOperationCompleted = AddressOf Me.OnDeposits_Expenses__UpdateOperationCompleted
            End If
            Me.InvokeAsync("Deposits_Expenses__Update", New Object() {sCode, sData}, Me.Deposits_Expenses__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__UpdateOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the update result is dropped.
            If (Not (Me.Deposits_Expenses__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Deposits_Expenses__UpdateCompleted(Me, New Deposits_Expenses__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Deposits_Expenses__Remove", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Remove(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' lID is sent as a Long, matching the type that Deposits_Expenses__Insert returns.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Remove", New Object() {sCode, lID})
            ' A missing value converts to False, the same as an explicit False in the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long)
            Me.Deposits_Expenses__RemoveAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__RemoveAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Deposits_Expenses__RemoveOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__RemoveOperationCompleted = AddressOf Me.OnDeposits_Expenses__RemoveOperationCompleted
            End If
            Me.InvokeAsync("Deposits_Expenses__Remove", New Object() {sCode, lID}, Me.Deposits_Expenses__RemoveOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__RemoveOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the removal result is dropped.
            If (Not (Me.Deposits_Expenses__RemoveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Deposits_Expenses__RemoveCompleted(Me, New Deposits_Expenses__RemoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Deposits_Expenses__Update_Comments", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Deposits_Expenses__Update_Comments(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long) As Boolean
            ' The order sCode, sComments, lID sets the order of the child elements in the wrapped
            ' request.
            Dim results() As Object = Me.Invoke("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID})
            ' A missing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long)
            Me.Deposits_Expenses__Update_CommentsAsync(sCode, sComments, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Deposits_Expenses__Update_CommentsAsync(ByVal sCode As String, ByVal sComments As String, ByVal lID As Long, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Deposits_Expenses__Update_CommentsOperationCompleted Is Nothing) Then
                Me.Deposits_Expenses__Update_CommentsOperationCompleted = AddressOf Me.OnDeposits_Expenses__Update_CommentsOperationCompleted
            End If
            Me.InvokeAsync("Deposits_Expenses__Update_Comments", New Object() {sCode, sComments, lID}, Me.Deposits_Expenses__Update_CommentsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeposits_Expenses__Update_CommentsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result is dropped.
            If (Not (Me.Deposits_Expenses__Update_CommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Deposits_Expenses__Update_CommentsCompleted(Me, New Deposits_Expenses__Update_CommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/memos__Load", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Load(ByVal sCode As String, ByVal lID As Long) As String
            ' Sends the key as a Long and returns the reply string unparsed; a missing element
            ' gives Nothing.
            Dim results() As Object = Me.Invoke("memos__Load", New Object() {sCode, lID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            Me.memos__LoadAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.memos__LoadOperationCompleted Is Nothing) Then
                Me.memos__LoadOperationCompleted = AddressOf Me.Onmemos__LoadOperationCompleted
            End If
            Me.InvokeAsync("memos__Load", New Object() {sCode, lID}, Me.memos__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__LoadOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the loaded memo text is discarded.
            If (Not (Me.memos__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent memos__LoadCompleted(Me, New memos__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/memos__Update", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function memos__Update(ByVal sCode As String, ByVal sData As String, ByVal lID As Long) As Boolean
            ' Unlike the Deposits_Expenses update, the key travels as a separate Long after the
            ' data string.
            Dim results() As Object = Me.Invoke("memos__Update", New Object() {sCode, sData, lID})
            ' A missing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long)
            Me.memos__UpdateAsync(sCode, sData, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub memos__UpdateAsync(ByVal sCode As String, ByVal sData As String, ByVal lID As Long, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.memos__UpdateOperationCompleted Is Nothing) Then
                Me.memos__UpdateOperationCompleted = AddressOf Me.Onmemos__UpdateOperationCompleted
            End If
            Me.InvokeAsync("memos__Update", New Object() {sCode, sData, lID}, Me.memos__UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub Onmemos__UpdateOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result is dropped.
            If (Not (Me.memos__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent memos__UpdateCompleted(Me, New memos__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.provider.example/pulsar/actions/Sheets__Delete", RequestNamespace:="http://wser.provider.example/pulsar/actions/", ResponseNamespace:="http://wser.provider.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Sheets__Delete(ByVal sCode As String, ByVal lID As Long) As Boolean
            ' Same request shape as Deposits_Expenses__Remove: sCode followed by a Long key.
            Dim results() As Object = Me.Invoke("Sheets__Delete", New Object() {sCode, lID})
            ' A missing value converts to False, the same as an explicit False in the reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with no user state.
            Me.Sheets__DeleteAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Sheets__DeleteAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Same one-time creation of the callback delegate as the other operations.
            If (Me.Sheets__DeleteOperationCompleted Is Nothing) Then
                Me.Sheets__DeleteOperationCompleted = AddressOf Me.OnSheets__DeleteOperationCompleted
            End If
            ' Returns at once; the delete result arrives only through Sheets__DeleteCompleted.
            Me.InvokeAsync("Sheets__Delete", New Object() {sCode, lID}, Me.Sheets__DeleteOperationCompleted, userState)
        End Sub
        
        Private Sub OnSheets__DeleteOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the delete result and any error are dropped.
            If (Not (Me.Sheets__DeleteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler finds the Boolean at index 0 of Results, or reads Error or Cancelled
                ' when no result came back.
                RaiseEvent Sheets__DeleteCompleted(Me, New Sheets__DeleteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
