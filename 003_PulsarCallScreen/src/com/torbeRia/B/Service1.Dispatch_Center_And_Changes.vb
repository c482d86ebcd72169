' Runs a set of remote SOAP operations, each either blocking or in the background, through the
' inherited SoapHttpClientProtocol machinery. A blocking method packs its arguments into an object
' array in declared order, passes it to Invoke under the operation name, and casts element 0 of
' the reply to its return type. Background calls use two overloads per operation: the short one
' forwards a Nothing userState, and the full one binds a per-operation callback field on first use
' and calls InvokeAsync. When the reply arrives, the matching private handler wraps the results in
' an operation-specific event-args object and raises that operation's Completed event, but only if
' a handler is attached.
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
        ''' The short overload lets callers who never cancel or match up calls skip the state
        ''' argument. Because it forwards Nothing, the call cannot later be singled out by passing a
        ''' state object to CancelAsync.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String)
            Me.Accounting_Payroll__Update_Call__v2Async(sCode, Call_Data, Who__ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Call_Data is a byte array, which XmlSerializer writes into the request as base64 text,
        ''' so the payload grows by about a third on the wire; for example, 300 bytes become 400
        ''' characters. Only the background form of this operation appears here, so its result
        ''' arrives solely through the Completed event.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String, ByVal userState As Object)
            ' The callback delegate is created on the first background call and reused by every
            ' later one. Concurrent calls share it and are told apart only by the userState
            ' carried back in the completion arguments.
            If (Me.Accounting_Payroll__Update_Call__v2OperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_Call__v2OperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_Call__v2OperationCompleted
            End If
            ' The array order must match the operation's parameter order, because the framework
            ' maps array positions onto parameters when it builds the wrapped request body.
            ' Swapping sCode and Who__ID would send each value under the other's element name.
            Me.InvokeAsync("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID}, Me.Accounting_Payroll__Update_Call__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg arrives as the InvokeCompletedEventArgs built by the framework. It holds either the
        ''' reply values in Results or the exception in Error, so network errors and SOAP faults
        ''' surface here instead of being thrown at the caller.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Update_Call__v2OperationCompleted(ByVal arg As Object)
            ' Me.Accounting_Payroll__Update_Call__v2CompletedEvent is the hidden delegate field
            ' Visual Basic creates behind the event. Testing it skips building the event-args
            ' object when nobody listens, in which case the reply is dropped silently.
            If (Not (Me.Accounting_Payroll__Update_Call__v2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged, so a handler
                ' should check Error and Cancelled before relying on the results, since a failed
                ' or cancelled call carries no usable reply.
                RaiseEvent Accounting_Payroll__Update_Call__v2Completed(Me, New Accounting_Payroll__Update_Call__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute sets the SOAPAction header and the request and response namespaces. With
        ''' Literal use and Wrapped style, the three arguments become child elements of one wrapper
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SubArea_AddNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubArea_AddNew(ByVal sCode As String, ByVal sState As String, ByVal sCity As String) As String
            ' Invoke blocks the calling thread until the reply is parsed or an exception is
            ' thrown, so a call from a UI thread freezes the screen for the whole round trip. A
            ' server fault comes back as a SoapException.
            Dim results() As Object = Me.Invoke("SubArea_AddNew", New Object() {sCode, sState, sCity})
            ' With Option Strict Off this CType is a runtime conversion. If the reply leaves the
            ' result element out, element 0 is Nothing and the method returns Nothing instead of
            ' throwing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String)
            Me.SubArea_AddNewAsync(sCode, sState, sCity, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps its own callback field, so SubArea_AddNew completions never reach
        ''' another operation's handler, even though all operations share the same InvokeAsync.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String, ByVal userState As Object)
            If (Me.SubArea_AddNewOperationCompleted Is Nothing) Then
                Me.SubArea_AddNewOperationCompleted = AddressOf Me.OnSubArea_AddNewOperationCompleted
            End If
            ' InvokeAsync returns as soon as the request is started, so nothing about the outcome
            ' is known until SubArea_AddNewCompleted fires.
            Me.InvokeAsync("SubArea_AddNew", New Object() {sCode, sState, sCity}, Me.SubArea_AddNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubArea_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubArea_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender passed is this proxy instance, so a single handler attached to
                ' several proxies can tell them apart by sender.
                RaiseEvent SubArea_AddNewCompleted(Me, New SubArea_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sData and the returned value are plain string elements. XmlSerializer escapes characters
        ''' such as &lt; and &amp;, so callers pass raw text, not pre-escaped markup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load(ByVal sCode As String, ByVal sData As String) As String
            ' Element 0 holds the return value, and any ByRef outputs would follow it. This
            ' operation has none, so only element 0 is read.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String)
            Me.Dispatch_Center__LoadAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' This code does not stop a second Dispatch_Center__Load from starting before the first
        ''' finishes. Both replies raise the same event in arrival order, and userState is the only
        ''' link back to the request that produced each one.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Dispatch_Center__LoadOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__LoadOperationCompleted = AddressOf Me.OnDispatch_Center__LoadOperationCompleted
            End If
            Me.InvokeAsync("Dispatch_Center__Load", New Object() {sCode, sData}, Me.Dispatch_Center__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The callback is posted through the async operation created when the call began, so a
        ''' call started on a Windows Forms or WPF thread has its Completed event raised back on
        ''' that thread.
        ''' </summary>
        Private Sub OnDispatch_Center__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Dispatch_Center__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__LoadCompleted(Me, New Dispatch_Center__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The proxy does no checking of sLoc or DLocs; empty or Nothing values go to the server
        ''' unchanged, and any rejection shows up only as a fault or in the returned string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_DLocs", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_DLocs(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String) As String
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String)
            Me.Dispatch_Center__Update_DLocsAsync(sCode, sLoc, DLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The inherited CancelAsync(userState) can stop this call only if a non-Nothing userState
        ''' was given here. The Completed event then reports Cancelled as True.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_DLocsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_DLocsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_DLocsOperationCompleted
            End If
            Me.InvokeAsync("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs}, Me.Dispatch_Center__Update_DLocsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_DLocsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Dispatch_Center__Update_DLocsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__Update_DLocsCompleted(Me, New Dispatch_Center__Update_DLocsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as Dispatch_Center__Update_DLocs, but with a separate SOAP action, so the two
        ''' share no callback, event or state.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_Settings", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String) As String
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing, so this call cannot be cancelled individually.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String)
            Me.Dispatch_Center__Update_SettingsAsync(sCode, sLoc, sSettings, Nothing)
        End Sub
        
        Public Overloads Sub Dispatch_Center__Update_SettingsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String, ByVal userState As Object)
            If (Me.Dispatch_Center__Update_SettingsOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__Update_SettingsOperationCompleted = AddressOf Me.OnDispatch_Center__Update_SettingsOperationCompleted
            End If
            Me.InvokeAsync("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings}, Me.Dispatch_Center__Update_SettingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDispatch_Center__Update_SettingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Dispatch_Center__Update_SettingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__Update_SettingsCompleted(Me, New Dispatch_Center__Update_SettingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' All four arguments are strings. Unlike the byte array of
        ''' Accounting_Payroll__Update_Call__v2, nothing here converts to base64, so whatever sFile
        ''' holds must already be text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_Info", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Info(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String) As String
            Dim results() As Object = Me.Invoke("Report_Info", New Object() {sCode, sBody, sFile, sFile_Name})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report_InfoAsync(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String)
            Me.Report_InfoAsync(sCode, sBody, sFile, sFile_Name, Nothing)
        End Sub
        
        ''' <summary>
        ''' The fifth parameter is only state: it is never sent to the server, just handed back in
        ''' Report_InfoCompleted.
        ''' </summary>
        Public Overloads Sub Report_InfoAsync(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String, ByVal userState As Object)
            If (Me.Report_InfoOperationCompleted Is Nothing) Then
                Me.Report_InfoOperationCompleted = AddressOf Me.OnReport_InfoOperationCompleted
            End If
            Me.InvokeAsync("Report_Info", New Object() {sCode, sBody, sFile, sFile_Name}, Me.Report_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached to Report_InfoCompleted; otherwise the
                ' completion is discarded.
                RaiseEvent Report_InfoCompleted(Me, New Report_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Boolean reply is read from element 0 of the response, the same way as the string
        ''' replies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_This", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_This(ByVal sCode As String, ByVal sError As String, ByVal sWho As String) As Boolean
            Dim results() As Object = Me.Invoke("Report_This", New Object() {sCode, sError, sWho})
            ' Under Option Strict Off, CType of Nothing to Boolean yields False, so a reply
            ' without a result element also returns False, and a False return alone cannot be told
            ' apart from an empty reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Report_ThisAsync(ByVal sCode As String, ByVal sError As String, ByVal sWho As String)
            Me.Report_ThisAsync(sCode, sError, sWho, Nothing)
        End Sub
        
        ''' <summary>
        ''' The fourth parameter is state and is not sent, so Report_ThisAsync("a", "b", "c", "d")
        ''' sends only three values.
        ''' </summary>
        Public Overloads Sub Report_ThisAsync(ByVal sCode As String, ByVal sError As String, ByVal sWho As String, ByVal userState As Object)
            If (Me.Report_ThisOperationCompleted Is Nothing) Then
                Me.Report_ThisOperationCompleted = AddressOf Me.OnReport_ThisOperationCompleted
            End If
            Me.InvokeAsync("Report_This", New Object() {sCode, sError, sWho}, Me.Report_ThisOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_ThisOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_ThisCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_ThisCompleted(Me, New Report_ThisCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation takes no arguments, so the request carries only the empty wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Send_Alert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Send_Alert() As Boolean
            ' New Object(-1) {} has an upper bound of -1, which means zero elements; this is how
            ' an empty parameter list is passed to Invoke.
            Dim results() As Object = Me.Invoke("Send_Alert", New Object(-1) {})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Send_AlertAsync()
            ' Send_AlertAsync has no operation arguments, so its single-Object overload is the
            ' full form: Send_AlertAsync(x) supplies state, not data for the server.
            Me.Send_AlertAsync(Nothing)
        End Sub
        
        Public Overloads Sub Send_AlertAsync(ByVal userState As Object)
            If (Me.Send_AlertOperationCompleted Is Nothing) Then
                Me.Send_AlertOperationCompleted = AddressOf Me.OnSend_AlertOperationCompleted
            End If
            ' The same empty array is used here, so the background call sends the same empty
            ' request as Send_Alert.
            Me.InvokeAsync("Send_Alert", New Object(-1) {}, Me.Send_AlertOperationCompleted, userState)
        End Sub
        
        Private Sub OnSend_AlertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Send_AlertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Send_AlertCompleted(Me, New Send_AlertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Urgent is serialized as an XML boolean, so it reaches the server as true or false text;
        ''' the other three arguments are strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_Issue", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Issue(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String) As Boolean
            ' Urgent is boxed into the Object array, and the array order sCode, InRegards, Urgent,
            ' Body must match the parameter list so that the framework places each value under the
            ' right element.
            Dim results() As Object = Me.Invoke("Report_Issue", New Object() {sCode, InRegards, Urgent, Body})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Report_IssueAsync(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String)
            Me.Report_IssueAsync(sCode, InRegards, Urgent, Body, Nothing)
        End Sub
        
        ''' <summary>
        ''' Because Urgent is a value type, the overload needs no conversion; the state argument
        ''' stays last and is never serialized.
        ''' </summary>
        Public Overloads Sub Report_IssueAsync(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String, ByVal userState As Object)
            If (Me.Report_IssueOperationCompleted Is Nothing) Then
                Me.Report_IssueOperationCompleted = AddressOf Me.OnReport_IssueOperationCompleted
            End If
            Me.InvokeAsync("Report_Issue", New Object() {sCode, InRegards, Urgent, Body}, Me.Report_IssueOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_IssueOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_IssueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_IssueCompleted(Me, New Report_IssueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The server's date comes back as a String, not a Date, so passing it on to
        ''' Changes__Check_New requires converting it to Date first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/DB__GetDate", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DB__GetDate(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("DB__GetDate", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String)
            Me.DB__GetDateAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The second Object argument is state, so DB__GetDateAsync(sCode, "x") does not send "x"
        ''' to the server.
        ''' </summary>
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.DB__GetDateOperationCompleted Is Nothing) Then
                Me.DB__GetDateOperationCompleted = AddressOf Me.OnDB__GetDateOperationCompleted
            End If
            Me.InvokeAsync("DB__GetDate", New Object() {sCode}, Me.DB__GetDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDB__GetDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.DB__GetDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler reads the date string from the event arguments; if Error is set, there
                ' is none to read.
                RaiseEvent DB__GetDateCompleted(Me, New DB__GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' XmlSerializer writes dDate as an XML dateTime, and its Kind decides the offset: Utc is
        ''' marked Z, Local gets the machine's offset, and Unspecified gets none, so the same clock
        ''' time can reach the server as different instants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__Check_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__Check_New(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String) As String
            ' dDate is boxed into the array, which copies the value, so later changes to the
            ' caller's variable do not affect this request.
            Dim results() As Object = Me.Invoke("Changes__Check_New", New Object() {sCode, dDate, sLocs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String)
            Me.Changes__Check_NewAsync(sCode, dDate, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Changes__Check_NewOperationCompleted Is Nothing) Then
                Me.Changes__Check_NewOperationCompleted = AddressOf Me.OnChanges__Check_NewOperationCompleted
            End If
            ' The Date is boxed here in the same way, so the value sent is fixed at the moment
            ' InvokeAsync is called, not when the request is written.
            Me.InvokeAsync("Changes__Check_New", New Object() {sCode, dDate, sLocs}, Me.Changes__Check_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__Check_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Changes__Check_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Changes__Check_NewCompleted(Me, New Changes__Check_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Changes__GetNew and Changes__GetNew_New have the same parameters and return type but are
        ''' separate remote operations with their own SOAP actions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__GetNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew(ByVal sCode As String, ByVal sID As String) As String
            Dim results() As Object = Me.Invoke("Changes__GetNew", New Object() {sCode, sID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Changes__GetNewAsync(ByVal sCode As String, ByVal sID As String)
            Me.Changes__GetNewAsync(sCode, sID, Nothing)
        End Sub
        
        Public Overloads Sub Changes__GetNewAsync(ByVal sCode As String, ByVal sID As String, ByVal userState As Object)
            If (Me.Changes__GetNewOperationCompleted Is Nothing) Then
                Me.Changes__GetNewOperationCompleted = AddressOf Me.OnChanges__GetNewOperationCompleted
            End If
            ' Completion of this call raises only Changes__GetNewCompleted, never
            ' Changes__GetNew_NewCompleted, because each has its own callback field.
            Me.InvokeAsync("Changes__GetNew", New Object() {sCode, sID}, Me.Changes__GetNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__GetNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Changes__GetNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Changes__GetNewCompleted(Me, New Changes__GetNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__GetNew_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew_New(ByVal sCode As String, ByVal sID As String) As String
            ' Uses the operation name Changes__GetNew_New; using the other name here would call
            ' the other remote operation while keeping this method's signature.
            Dim results() As Object = Me.Invoke("Changes__GetNew_New", New Object() {sCode, sID})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Changes__GetNew_NewAsync(ByVal sCode As String, ByVal sID As String)
            Me.Changes__GetNew_NewAsync(sCode, sID, Nothing)
        End Sub
        
        Public Overloads Sub Changes__GetNew_NewAsync(ByVal sCode As String, ByVal sID As String, ByVal userState As Object)
            If (Me.Changes__GetNew_NewOperationCompleted Is Nothing) Then
                Me.Changes__GetNew_NewOperationCompleted = AddressOf Me.OnChanges__GetNew_NewOperationCompleted
            End If
            Me.InvokeAsync("Changes__GetNew_New", New Object() {sCode, sID}, Me.Changes__GetNew_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__GetNew_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Changes__GetNew_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Changes__GetNew_NewCompleted(Me, New Changes__GetNew_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' sCodes and sPerInfo are ByRef: their current values go out with the request and are then
        ''' replaced by what the server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Login__Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login__Secure(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' Both ByRef values are sent as they stand, so whatever the caller's variables hold,
            ' including Nothing, goes into the request.
            Dim results() As Object = Me.Invoke("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' Invoke places ByRef outputs after the return value in declaration order, so element
            ' 1 is sCodes and element 2 is sPerInfo. Reordering the ByRef parameters would require
            ' swapping these indexes.
            sCodes = CType(results(1),String)
            sPerInfo = CType(results(2),String)
            ' If Invoke throws, none of the assignments above run, and the caller's sCodes and
            ' sPerInfo keep their earlier values.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The background overloads take sCodes and sPerInfo ByVal, so the server's replacements
        ''' cannot be written back to caller variables; they reach the caller only through the
        ''' results carried by Login__SecureCompleted.
        ''' </summary>
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            Me.Login__SecureAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            If (Me.Login__SecureOperationCompleted Is Nothing) Then
                Me.Login__SecureOperationCompleted = AddressOf Me.OnLogin__SecureOperationCompleted
            End If
            Me.InvokeAsync("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Login__SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin__SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Login__SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results holds all three values, return value first and then sCodes
                ' and sPerInfo, in the same order the blocking method reads them.
                RaiseEvent Login__SecureCompleted(Me, New Login__SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
