' Calls operations of a remote SOAP web service, giving most operations a blocking function and an
' event-based asynchronous form. A blocking function passes its arguments, in parameter order, to
' the base class Invoke, which serializes a document/literal request, waits for the reply and
' returns the reply parts as an Object array whose first element is converted to the return type.
' Each Async overload caches a completion delegate in a per-operation field on first use and
' starts the call with InvokeAsync. When the reply arrives, the matching private On…Completed
' handler wraps the base class's completion data in an operation-specific args object and raises
' the Completed event. The cached delegates and the events' handler lists are the only state
' shared between calls, so concurrent calls of one operation all report through one event and are
' told apart only by their userState.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Overload that forwards with a Nothing userState, so the completion event arrives with
        ''' UserState Nothing. Two outstanding calls made this way cannot then be told apart by
        ''' state. The Byte() argument is written into the XML body as base64 text by the
        ''' serializer.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String)
            Me.Accounting_Payroll__Update_Call__v2Async(sCode, Call_Data, Who__ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without blocking the caller. The outcome, including a server fault, is
        ''' delivered through the Accounting_Payroll__Update_Call__v2Completed event rather than as
        ''' a return value. A userState other than Nothing must differ from that of every call still
        ''' pending on this instance, because the base class keys outstanding calls by it.
        ''' </summary>
        Public Overloads Sub Accounting_Payroll__Update_Call__v2Async(ByVal sCode As String, ByVal Call_Data() As Byte, ByVal Who__ID As String, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and then kept
            ' in the field. Every later call of this operation reuses it, so all of them complete
            ' through the same handler and the same event.
            If (Me.Accounting_Payroll__Update_Call__v2OperationCompleted Is Nothing) Then
                Me.Accounting_Payroll__Update_Call__v2OperationCompleted = AddressOf Me.OnAccounting_Payroll__Update_Call__v2OperationCompleted
            End If
            ' The operation name string must match a method of this class that carries the SOAP
            ' method attribute, because the base class finds the serialization metadata by that
            ' name. The argument array must follow that method's parameter order.
            Me.InvokeAsync("Accounting_Payroll__Update_Call__v2", New Object() {sCode, Call_Data, Who__ID}, Me.Accounting_Payroll__Update_Call__v2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class posts this back through the synchronization context captured when
        ''' InvokeAsync was called. In a Windows Forms or WPF client it therefore runs on the UI
        ''' thread, and handlers may touch controls directly.
        ''' </summary>
        Private Sub OnAccounting_Payroll__Update_Call__v2OperationCompleted(ByVal arg As Object)
            ' Tests the hidden backing field that Visual Basic creates for the event (event name
            ' plus "Event"), so no args object is built when nobody has subscribed.
            If (Not (Me.Accounting_Payroll__Update_Call__v2CompletedEvent) Is Nothing) Then
                ' The Object parameter is required by the SendOrPostCallback delegate shape; the
                ' base class supplies an InvokeCompletedEventArgs here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies Results, Error, Cancelled and UserState unchanged. Handlers should check
                ' Error and Cancelled before reading the result, since a failed or cancelled call
                ' has no usable reply.
                RaiseEvent Accounting_Payroll__Update_Call__v2Completed(Me, New Accounting_Payroll__Update_Call__v2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped document/literal style: the request body is one element named after the
        ''' operation, with one child element per parameter named exactly as the VB parameter.
        ''' Renaming a parameter here changes the XML on the wire and can break the contract with
        ''' the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/SubArea_AddNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubArea_AddNew(ByVal sCode As String, ByVal sState As String, ByVal sCity As String) As String
            ' Invoke blocks until the response arrives or the client Timeout elapses. A SOAP fault
            ' surfaces as a SoapException and a transport failure as a WebException, so callers of
            ' these synchronous functions must handle both.
            Dim results() As Object = Me.Invoke("SubArea_AddNew", New Object() {sCode, sState, sCity})
            ' Element 0 of the result array is the operation's return value. CType from Object to
            ' String returns the string as is, and gives Nothing when the reply carried no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing, so the completion is reported with no caller state
        ''' attached.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String)
            Me.SubArea_AddNewAsync(sCode, sState, sCity, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like every Async method here, it returns as soon as the request is queued. The string
        ''' result reaches the caller only through SubArea_AddNewCompleted.
        ''' </summary>
        Public Overloads Sub SubArea_AddNewAsync(ByVal sCode As String, ByVal sState As String, ByVal sCity As String, ByVal userState As Object)
            If (Me.SubArea_AddNewOperationCompleted Is Nothing) Then
                Me.SubArea_AddNewOperationCompleted = AddressOf Me.OnSubArea_AddNewOperationCompleted
            End If
            Me.InvokeAsync("SubArea_AddNew", New Object() {sCode, sState, sCity}, Me.SubArea_AddNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds SubArea_AddNewCompletedEventArgs from the same four completion values that every
        ''' handler in this class uses.
        ''' </summary>
        Private Sub OnSubArea_AddNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubArea_AddNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubArea_AddNewCompleted(Me, New SubArea_AddNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two strings and returns a string. This client passes both sData and the reply
        ''' through unchanged; their format is defined by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Load(ByVal sCode As String, ByVal sData As String) As String
            ' A two-element argument array, {sCode, sData}, in declared parameter order; the order
            ' must agree with the attributed signature above.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Load", New Object() {sCode, sData})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String)
            Me.Dispatch_Center__LoadAsync(sCode, sData, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached on first use as in the other operations. Calls made with
        ''' different userState values can be outstanding together and are told apart in the
        ''' completed event.
        ''' </summary>
        Public Overloads Sub Dispatch_Center__LoadAsync(ByVal sCode As String, ByVal sData As String, ByVal userState As Object)
            If (Me.Dispatch_Center__LoadOperationCompleted Is Nothing) Then
                Me.Dispatch_Center__LoadOperationCompleted = AddressOf Me.OnDispatch_Center__LoadOperationCompleted
            End If
            Me.InvokeAsync("Dispatch_Center__Load", New Object() {sCode, sData}, Me.Dispatch_Center__LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Dispatch_Center__LoadCompleted only when at least one handler is attached;
        ''' otherwise the reply is dropped.
        ''' </summary>
        Private Sub OnDispatch_Center__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Dispatch_Center__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Dispatch_Center__LoadCompleted(Me, New Dispatch_Center__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three strings (sCode, sLoc, DLocs) and returns the service's string reply; the
        ''' content of DLocs is passed through without checking.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_DLocs", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_DLocs(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String) As String
            ' Element names in the request come from the parameter names sCode, sLoc and DLocs,
            ' including their casing.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_DLocs", New Object() {sCode, sLoc, DLocs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Dispatch_Center__Update_DLocsAsync(ByVal sCode As String, ByVal sLoc As String, ByVal DLocs As String)
            Me.Dispatch_Center__Update_DLocsAsync(sCode, sLoc, DLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous counterpart of the function above; its string reply is reported through
        ''' Dispatch_Center__Update_DLocsCompleted.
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
        ''' Same shape as Dispatch_Center__Update_DLocs (sCode, sLoc and a third string), but it
        ''' targets a different server operation, selected by the name passed to Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Dispatch_Center__Update_Settings", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Dispatch_Center__Update_Settings(ByVal sCode As String, ByVal sLoc As String, ByVal sSettings As String) As String
            ' Because both operations take three strings, passing the wrong name string would
            ' still serialize without error and would call the other operation on the server.
            Dim results() As Object = Me.Invoke("Dispatch_Center__Update_Settings", New Object() {sCode, sLoc, sSettings})
            Return CType(results(0),String)
        End Function
        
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
        ''' All four values, sFile among them, go out as ordinary XML string elements, unlike the
        ''' Byte() parameter of the payroll update, which is sent as base64. Any binary content must
        ''' already be text when it reaches this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_Info", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Info(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String) As String
            ' A four-element argument array in declared order: sCode, sBody, sFile, sFile_Name.
            Dim results() As Object = Me.Invoke("Report_Info", New Object() {sCode, sBody, sFile, sFile_Name})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report_InfoAsync(ByVal sCode As String, ByVal sBody As String, ByVal sFile As String, ByVal sFile_Name As String)
            Me.Report_InfoAsync(sCode, sBody, sFile, sFile_Name, Nothing)
        End Sub
        
        ''' <summary>
        ''' A non-Nothing userState must be unique among pending calls on this instance. The base
        ''' class uses the same value to match CancelAsync requests.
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
                RaiseEvent Report_InfoCompleted(Me, New Report_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean rather than a string, so the caller gets only a success flag back from
        ''' the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_This", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_This(ByVal sCode As String, ByVal sError As String, ByVal sWho As String) As Boolean
            Dim results() As Object = Me.Invoke("Report_This", New Object() {sCode, sError, sWho})
            ' CType(Nothing, Boolean) yields False, so a reply without a value reads as False, the
            ' same as an explicit False from the server.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Report_ThisAsync(ByVal sCode As String, ByVal sError As String, ByVal sWho As String)
            Me.Report_ThisAsync(sCode, sError, sWho, Nothing)
        End Sub
        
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
        ''' An operation with no parameters: the request carries only the empty wrapper element
        ''' named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Send_Alert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Send_Alert() As Boolean
            ' New Object(-1) {} is a zero-length array, because a VB array bound gives the highest
            ' index and an upper bound of -1 leaves no elements. That matches the empty parameter
            ' list.
            Dim results() As Object = Me.Invoke("Send_Alert", New Object(-1) {})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Send_AlertAsync()
            Me.Send_AlertAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes only the userState; the same empty argument array is sent as in the blocking form.
        ''' </summary>
        Public Overloads Sub Send_AlertAsync(ByVal userState As Object)
            If (Me.Send_AlertOperationCompleted Is Nothing) Then
                Me.Send_AlertOperationCompleted = AddressOf Me.OnSend_AlertOperationCompleted
            End If
            ' A fresh empty array on each call. Passing Nothing instead would not describe a
            ' zero-parameter request in the same way.
            Me.InvokeAsync("Send_Alert", New Object(-1) {}, Me.Send_AlertOperationCompleted, userState)
        End Sub
        
        Private Sub OnSend_AlertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Send_AlertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Send_AlertCompleted(Me, New Send_AlertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mixes a Boolean with strings; Urgent is serialized as an xs:boolean element containing
        ''' true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Report_Issue", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_Issue(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String) As Boolean
            ' Urgent is boxed into the Object array in its declared third position. Swapping it
            ' with a string argument would fail in serialization at run time, not at compile time.
            Dim results() As Object = Me.Invoke("Report_Issue", New Object() {sCode, InRegards, Urgent, Body})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub Report_IssueAsync(ByVal sCode As String, ByVal InRegards As String, ByVal Urgent As Boolean, ByVal Body As String)
            Me.Report_IssueAsync(sCode, InRegards, Urgent, Body, Nothing)
        End Sub
        
        ''' <summary>
        ''' Four call arguments plus userState; the Boolean reply is delivered through
        ''' Report_IssueCompleted.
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
        ''' The reply is returned as a String, not a Date, so any parsing into a date is left to the
        ''' caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/DB__GetDate", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DB__GetDate(ByVal sCode As String) As String
            ' A one-element argument array holding only sCode.
            Dim results() As Object = Me.Invoke("DB__GetDate", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String)
            Me.DB__GetDateAsync(sCode, Nothing)
        End Sub
        
        Public Overloads Sub DB__GetDateAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.DB__GetDateOperationCompleted Is Nothing) Then
                Me.DB__GetDateOperationCompleted = AddressOf Me.OnDB__GetDateOperationCompleted
            End If
            Me.InvokeAsync("DB__GetDate", New Object() {sCode}, Me.DB__GetDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnDB__GetDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.DB__GetDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DB__GetDateCompleted(Me, New DB__GetDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' dDate is a Date and is serialized as an xs:dateTime value. Its DateTime.Kind affects
        ''' whether a time zone offset is written, so local and UTC values can reach the server
        ''' differently.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__Check_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__Check_New(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String) As String
            ' Arguments go in declared order: sCode, dDate, sLocs.
            Dim results() As Object = Me.Invoke("Changes__Check_New", New Object() {sCode, dDate, sLocs})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String)
            Me.Changes__Check_NewAsync(sCode, dDate, sLocs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Date is boxed into the argument array when the call starts, so later changes to the
        ''' caller's variable do not affect the request.
        ''' </summary>
        Public Overloads Sub Changes__Check_NewAsync(ByVal sCode As String, ByVal dDate As Date, ByVal sLocs As String, ByVal userState As Object)
            If (Me.Changes__Check_NewOperationCompleted Is Nothing) Then
                Me.Changes__Check_NewOperationCompleted = AddressOf Me.OnChanges__Check_NewOperationCompleted
            End If
            Me.InvokeAsync("Changes__Check_New", New Object() {sCode, dDate, sLocs}, Me.Changes__Check_NewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__Check_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Changes__Check_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Changes__Check_NewCompleted(Me, New Changes__Check_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Changes__GetNew and Changes__GetNew_New have identical signatures and differ only in the
        ''' operation name, so that name string alone decides which server operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__GetNew", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew(ByVal sCode As String, ByVal sID As String) As String
            ' Sends sCode and sID and returns the service's string reply unchanged.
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
            Me.InvokeAsync("Changes__GetNew", New Object() {sCode, sID}, Me.Changes__GetNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnChanges__GetNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Changes__GetNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Changes__GetNewCompleted(Me, New Changes__GetNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second of the two same-signature operations; its own attribute, event and cached
        ''' delegate keep its completions separate from those of Changes__GetNew.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Changes__GetNew_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Changes__GetNew_New(ByVal sCode As String, ByVal sID As String) As String
            ' The name here must stay "Changes__GetNew_New"; reusing the shorter name would
            ' silently call the other operation.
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
        ''' sCodes and sPerInfo are in/out: their current values are sent with the request, and the
        ''' values in the response then overwrite the caller's variables. Username and password
        ''' travel as plain string elements in the SOAP body, so any protection on the wire depends
        ''' on the transport used by the Url.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Login__Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login__Secure(ByVal sUsername As String, ByVal sPassword As String, ByRef sCodes As String, ByRef sPerInfo As String) As String
            ' All four parameters are sent, including the incoming values of the two ByRef
            ' strings.
            Dim results() As Object = Me.Invoke("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo})
            ' Out values follow the return value in the result array, in parameter order. For
            ' example, a reply array {"R", "C", "P"} returns "R" and leaves sCodes = "C" and
            ' sPerInfo = "P".
            sCodes = CType(results(1),String)
            ' Both ByRef assignments happen before the return, so the caller sees the updated
            ' values as soon as the function returns.
            sPerInfo = CType(results(2),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The asynchronous form takes sCodes and sPerInfo ByVal, so nothing is written back to the
        ''' caller's variables. The updated values are available only from the completed event's
        ''' args.
        ''' </summary>
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String)
            Me.Login__SecureAsync(sUsername, sPassword, sCodes, sPerInfo, Nothing)
        End Sub
        
        Public Overloads Sub Login__SecureAsync(ByVal sUsername As String, ByVal sPassword As String, ByVal sCodes As String, ByVal sPerInfo As String, ByVal userState As Object)
            If (Me.Login__SecureOperationCompleted Is Nothing) Then
                Me.Login__SecureOperationCompleted = AddressOf Me.OnLogin__SecureOperationCompleted
            End If
            ' The incoming sCodes and sPerInfo are still sent as request elements, just as in the
            ' blocking call.
            Me.InvokeAsync("Login__Secure", New Object() {sUsername, sPassword, sCodes, sPerInfo}, Me.Login__SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogin__SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Login__SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args receive the whole Results array, including the two out values that the
                ' blocking form copied into its ByRef parameters.
                RaiseEvent Login__SecureCompleted(Me, New Login__SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
