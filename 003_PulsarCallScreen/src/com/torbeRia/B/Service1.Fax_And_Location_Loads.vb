' Calls remote SOAP operations that save and pull faxes, fetch call records, read live and closed
' call data, load and save maps, and read location lists and data. Each operation has a blocking
' method and a pair of event-based async overloads. A blocking method hands its operation name and
' arguments to the base class Invoke, which sends them as a wrapped literal document and returns
' the decoded reply as an object array: slot 0 holds the return value and later slots hold ByRef
' parameters. An async overload passes a per-operation completion callback, stored in a field on
' first use, to InvokeAsync; that callback later raises the operation's completed event with typed
' args. The async path names its operation by the same string as the blocking method, so that
' method and its SOAP attribute must stay in place.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia.B
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The callback is created only once per proxy instance and then reused by every later
            ' call, so the delegate field must not be cleared while calls are in flight.
            If (Me.Complaint__Save_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Save_SecureOperationCompleted = AddressOf Me.OnComplaint__Save_SecureOperationCompleted
            End If
            ' The argument order in this array must match the parameter order of the blocking
            ' method of the same name, because the base class serializes positionally against that
            ' method's signature. The userState identifies this call in the completion args and to
            ' CancelAsync.
            Me.InvokeAsync("Complaint__Save_Secure", New Object() {sCode, sWhat}, Me.Complaint__Save_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the call, posting through the async operation captured
        ''' when InvokeAsync started, so handlers normally run on the caller's synchronization
        ''' context.
        ''' </summary>
        Private Sub OnComplaint__Save_SecureOperationCompleted(ByVal arg As Object)
            ' With no subscribers the reply, including any error, is dropped, so a caller that
            ' starts the async call before attaching a handler never sees the result.
            If (Not (Me.Complaint__Save_SecureCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here, which is why the
                ' narrowing cast is done without a type check.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged; when Error is
                ' set or Cancelled is true, Results is not meant to be read.
                RaiseEvent Complaint__Save_SecureCompleted(Me, New Complaint__Save_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Fax__Save_Fax", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Save_Fax(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date) As String
            ' Wrapped parameter style uses each parameter name as an XML element name, so renaming
            ' sCode, bFax, oLoc_ID or oDate changes what the server receives. bFax travels as
            ' base64 text, which makes the request about four thirds the size of the raw bytes:
            ' 3,000 fax bytes become 4,000 characters.
            Dim results() As Object = Me.Invoke("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate})
            ' A SOAP fault from the server is thrown by Invoke before this line runs. If the reply
            ' element is empty, slot 0 is Nothing and CType yields Nothing, not an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date)
            ' Passing Nothing as state means the caller cannot pick out this call by state in the
            ' completion args or cancel it by state.
            Me.Fax__Save_FaxAsync(sCode, bFax, oLoc_ID, oDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date, ByVal userState As Object)
            ' Same lazy setup as the other operations: the first async fax save creates the
            ' callback and every later one reuses it.
            If (Me.Fax__Save_FaxOperationCompleted Is Nothing) Then
                Me.Fax__Save_FaxOperationCompleted = AddressOf Me.OnFax__Save_FaxOperationCompleted
            End If
            ' The byte array is passed by reference into the request array and read only when the
            ' request is written, so changing bFax before that happens could alter what is sent.
            Me.InvokeAsync("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate}, Me.Fax__Save_FaxOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires once per async fax save, after success, failure or cancellation alike; the typed
        ''' args wrap the same object array that the blocking call would have returned.
        ''' </summary>
        Private Sub OnFax__Save_FaxOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Save_FaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Save_FaxCompleted(Me, New Fax__Save_FaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Fax__Pull_Faxes_SQL", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_SQL(ByRef o As System.Data.DataSet, ByVal iLength As Integer) As String
            ' The DataSet is sent to the server as well as received back, so a large DataSet
            ' passed in adds to the request size; iLength is an Int32 and travels as a plain
            ' integer element.
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_SQL", New Object() {o, iLength})
            ' Slot 1 is the ByRef out value from the reply; it replaces the caller's variable even
            ' when the reply holds no DataSet, in which case the variable becomes Nothing.
            o = CType(results(1),System.Data.DataSet)
            ' The string return sits in slot 0, ahead of the out parameter, matching the order the
            ' base class decodes the reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer)
            ' The DataSet is passed ByVal on the async path, so the caller's variable is never
            ' replaced; the reply DataSet is reachable only through the results carried by the
            ' completed event.
            Me.Fax__Pull_Faxes_SQLAsync(o, iLength, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer, ByVal userState As Object)
            ' Callback field set up on first use, as for every operation here.
            If (Me.Fax__Pull_Faxes_SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_SQLOperationCompleted
            End If
            ' Both the DataSet and the length are sent; the reply's array will again hold the
            ' string in slot 0 and the DataSet in slot 1.
            Me.InvokeAsync("Fax__Pull_Faxes_SQL", New Object() {o, iLength}, Me.Fax__Pull_Faxes_SQLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The results array handed on keeps both slots, so the event args can expose both the
        ''' string and the returned DataSet.
        ''' </summary>
        Private Sub OnFax__Pull_Faxes_SQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Pull_Faxes_SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Pull_Faxes_SQLCompleted(Me, New Fax__Pull_Faxes_SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Fax__Pull_Faxes_2__SQL", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_2__SQL(ByRef o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Both dates go out as xs:dateTime values; the time part and the Kind of each Date
            ' affect how they are written, so a date-only range still carries midnight times.
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd})
            ' As in the other DataSet pull, the caller's variable is overwritten with slot 1 of
            ' the reply, possibly with Nothing.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date)
            ' Default overload with no state; the dates and DataSet are forwarded unchanged.
            Me.Fax__Pull_Faxes_2__SQLAsync(o, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' First call creates the callback delegate; later calls reuse the stored one.
            If (Me.Fax__Pull_Faxes_2__SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_2__SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_2__SQLOperationCompleted
            End If
            ' Same three-item array as the blocking method, so the server sees an identical
            ' request whichever path is used.
            Me.InvokeAsync("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd}, Me.Fax__Pull_Faxes_2__SQLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the completed event only when a handler is attached; the results array still
        ''' carries the DataSet in slot 1.
        ''' </summary>
        Private Sub OnFax__Pull_Faxes_2__SQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Pull_Faxes_2__SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Pull_Faxes_2__SQLCompleted(Me, New Fax__Pull_Faxes_2__SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Fetch_Call", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Fetch_Call(ByVal sCode As String, ByVal lID As Long) As String
            ' lID is a 64-bit Long, so the full Int64 range is sent, for example 9,000,000,000,
            ' which would not fit an Integer.
            Dim results() As Object = Me.Invoke("Load__Fetch_Call", New Object() {sCode, lID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long)
            ' Supplies Nothing as state to the full overload.
            Me.Load__Fetch_CallAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Lazy callback creation for the call fetch operation.
            If (Me.Load__Fetch_CallOperationCompleted Is Nothing) Then
                Me.Load__Fetch_CallOperationCompleted = AddressOf Me.OnLoad__Fetch_CallOperationCompleted
            End If
            ' Starts the request without blocking; the string reply arrives later through the
            ' completed event.
            Me.InvokeAsync("Load__Fetch_Call", New Object() {sCode, lID}, Me.Load__Fetch_CallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the reply string, or the error, into the typed args for Load__Fetch_CallCompleted
        ''' subscribers.
        ''' </summary>
        Private Sub OnLoad__Fetch_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Fetch_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Fetch_CallCompleted(Me, New Load__Fetch_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Live_Calls__GetData_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' oType is a Byte, serialized as an unsigned byte, so only 0 to 255 can be sent; with
            ' Option Strict Off a caller passing a larger Integer gets an overflow exception at
            ' the call site, before any request is made.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Forwards to the state-taking overload with Nothing.
            Me.Load__Live_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' Callback field for the secure live-call load, filled once and reused.
            If (Me.Load__Live_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetData_SecureOperationCompleted
            End If
            ' The three values are sent in declared order: sCode, sWhat, then oType.
            Me.InvokeAsync("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the secure live-call load; it is distinct from the plain live-call
        ''' handler below, so each operation's subscribers receive only their own replies.
        ''' </summary>
        Private Sub OnLoad__Live_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetData_SecureCompleted(Me, New Load__Live_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Live_Calls__GetData", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' Same signature and payload shape as the secure variant but a different operation
            ' name and SOAP action, so the server treats the two as separate operations.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Default overload with no caller state.
            Me.Load__Live_Calls__GetDataAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' Uses its own callback field, separate from the secure variant's, so the two
            ' operations' completions never cross.
            If (Me.Load__Live_Calls__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetDataOperationCompleted
            End If
            ' Asynchronous request for the plain live-call data.
            Me.InvokeAsync("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the results array to Load__Live_Calls__GetDataCompleted handlers, if any are
        ''' attached.
        ''' </summary>
        Private Sub OnLoad__Live_Calls__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_Calls__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetDataCompleted(Me, New Load__Live_Calls__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Closed_Calls__GetData_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Closed_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' Closed-call counterpart of the secure live-call load, with the same three parameters
            ' and the same 0 to 255 range for oType.
            Dim results() As Object = Me.Invoke("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Passes Nothing as state.
            Me.Load__Closed_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' Callback created on first use and stored for reuse.
            If (Me.Load__Closed_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Closed_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Closed_Calls__GetData_SecureOperationCompleted
            End If
            ' Sends the closed-call request without blocking the caller.
            Me.InvokeAsync("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Closed_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the closed-call completed event with the typed args; with no subscribers the
        ''' reply is discarded.
        ''' </summary>
        Private Sub OnLoad__Closed_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Closed_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Closed_Calls__GetData_SecureCompleted(Me, New Load__Closed_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Map", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Map(ByVal sCode As String, ByVal sMap As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The reply element is declared base64Binary, so the base class decodes it straight to
            ' a byte array.
            Dim results() As Object = Me.Invoke("Load__Map", New Object() {sCode, sMap})
            ' An empty or missing map reply gives Nothing here rather than a zero-length array, so
            ' callers need to check for Nothing before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String)
            ' Supplies Nothing as state for the map load.
            Me.Load__MapAsync(sCode, sMap, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal userState As Object)
            ' Lazy callback setup for the map load.
            If (Me.Load__MapOperationCompleted Is Nothing) Then
                Me.Load__MapOperationCompleted = AddressOf Me.OnLoad__MapOperationCompleted
            End If
            ' Only the code and map name are sent; the map bytes come back in slot 0 of the
            ' results.
            Me.InvokeAsync("Load__Map", New Object() {sCode, sMap}, Me.Load__MapOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The byte array reaches subscribers through the typed completed args, wrapped from the
        ''' same results array.
        ''' </summary>
        Private Sub OnLoad__MapOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__MapCompleted(Me, New Load__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Save__Map", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Save__Map(ByVal sCode As String, ByVal sMap As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bMap() As Byte) As Boolean
            ' bMap is sent as base64 text next to the two strings; large maps grow by a third on
            ' the wire, so 600,000 bytes become 800,000 characters.
            Dim results() As Object = Me.Invoke("Save__Map", New Object() {sCode, sMap, bMap})
            ' Under Option Strict Off, CType of a Nothing slot to Boolean yields False, so an
            ' empty reply reads the same as a reported failure.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte)
            ' Forwards to the overload taking state, with Nothing.
            Me.Save__MapAsync(sCode, sMap, bMap, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte, ByVal userState As Object)
            ' First map save creates the callback, later saves reuse it.
            If (Me.Save__MapOperationCompleted Is Nothing) Then
                Me.Save__MapOperationCompleted = AddressOf Me.OnSave__MapOperationCompleted
            End If
            ' The byte array is read when the request is written, so the caller should leave bMap
            ' unchanged until the completed event fires.
            Me.InvokeAsync("Save__Map", New Object() {sCode, sMap, bMap}, Me.Save__MapOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the Boolean result, or the error, into the typed args for Save__MapCompleted
        ''' subscribers.
        ''' </summary>
        Private Sub OnSave__MapOperationCompleted(ByVal arg As Object)
            If (Not (Me.Save__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Save__MapCompleted(Me, New Save__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Location_List", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Location_List(ByVal sCode As String) As String
            ' Sends a one-element request holding only sCode and returns the string from slot 0.
            Dim results() As Object = Me.Invoke("Load__Location_List", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String)
            ' Default overload passing Nothing as state.
            Me.Load__Location_ListAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String, ByVal userState As Object)
            ' Callback field for the location list, set up once.
            If (Me.Load__Location_ListOperationCompleted Is Nothing) Then
                Me.Load__Location_ListOperationCompleted = AddressOf Me.OnLoad__Location_ListOperationCompleted
            End If
            ' The array has a single element because the operation takes only sCode.
            Me.InvokeAsync("Load__Location_List", New Object() {sCode}, Me.Load__Location_ListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Load__Location_ListCompleted when handlers exist, forwarding results, error,
        ''' cancel flag and state.
        ''' </summary>
        Private Sub OnLoad__Location_ListOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Location_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Location_ListCompleted(Me, New Load__Location_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Locations__GetData_Secure", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two-string request; the secure and plain location loads send identical payloads and
            ' differ only by operation name and SOAP action.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData_Secure", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Passes Nothing as the caller state.
            Me.Load__Locations__GetData_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Uses its own callback field, so its completions go only to the secure location
            ' event.
            If (Me.Load__Locations__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Locations__GetData_SecureOperationCompleted
            End If
            ' Starts the secure location load without blocking.
            Me.InvokeAsync("Load__Locations__GetData_Secure", New Object() {sCode, sWhat}, Me.Load__Locations__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the secure location load, wrapping the reply string into typed args.
        ''' </summary>
        Private Sub OnLoad__Locations__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Locations__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetData_SecureCompleted(Me, New Load__Locations__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Load__Locations__GetData", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' Plain location load with the same two strings as the secure variant.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Default overload with no state.
            Me.Load__Locations__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Callback field for the plain location load, filled on first use.
            If (Me.Load__Locations__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetDataOperationCompleted = AddressOf Me.OnLoad__Locations__GetDataOperationCompleted
            End If
            ' Sends sCode and sWhat asynchronously under the plain operation name.
            Me.InvokeAsync("Load__Locations__GetData", New Object() {sCode, sWhat}, Me.Load__Locations__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Load__Locations__GetDataCompleted for subscribers; with none attached the reply
        ''' is dropped.
        ''' </summary>
        Private Sub OnLoad__Locations__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Locations__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetDataCompleted(Me, New Load__Locations__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.example/pulsar/actions/Location__Update__Mapped_Zones", RequestNamespace:="http://wser.example/pulsar/actions/", ResponseNamespace:="http://wser.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Update__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String) As Boolean
            ' oLoc_ID is a Single, which holds whole numbers exactly only up to 16,777,216;
            ' 16,777,217 would be sent as 16,777,216. sData travels as a plain string element.
            Dim results() As Object = Me.Invoke("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData})
            ' As with the map save, a Nothing slot becomes False after CType, so an empty reply
            ' cannot be told apart from a False result.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String)
            ' Passes Nothing as state to the four-argument overload, which starts the zone update
            ' without blocking.
            Me.Location__Update__Mapped_ZonesAsync(sCode, oLoc_ID, sData, Nothing)
        End Sub
        
    End Class
    
End Namespace
