' Acts as a SOAP client for complaint, fax, call-load, map and location operations. Each operation
' has three parts. A blocking function passes its arguments to Invoke and casts the reply's first
' element. A pair of Async overloads hand the same argument array to InvokeAsync together with a
' callback delegate that is created lazily and stored per operation. A private completion handler
' wraps the base class's InvokeCompletedEventArgs in the operation's typed event args and raises
' its public event. The two fax-pull calls also copy a returned DataSet back into their ByRef
' parameter.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for the Complaint__Send_Secure operation. Like every
        ''' On...OperationCompleted handler here, it does no work of its own. It only repackages the
        ''' base class's completion data into the typed args for that operation's public event.
        ''' </summary>
        Private Sub OnComplaint__Send_SecureOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing while no handler is attached.
            ' Checking it first skips the cast and the construction of the event args when nobody
            ' is listening.
            If (Not (Me.Complaint__Send_SecureCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync passes an InvokeCompletedEventArgs to its
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded untouched. A server fault
                ' or transport failure therefore reaches subscribers through Error, not as an
                ' exception thrown on this path.
                RaiseEvent Complaint__Send_SecureCompleted(Me, New Complaint__Send_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Complaint__Save_Secure", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Complaint__Save_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            ' Blocking call. Invoke serializes sCode and sWhat, in that order, into a wrapped
            ' literal request for the Complaint__Save_Secure action and waits for the reply.
            ' Element 0 of the returned array holds the operation's return value. A SOAP fault
            ' from the server is raised as an exception by Invoke rather than returned as a
            ' string.
            Dim results() As Object = Me.Invoke("Complaint__Save_Secure", New Object() {sCode, sWhat})
            ' If the reply carries no value, CType of Nothing to String yields Nothing. Callers
            ' must therefore handle a null result as well as an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with a Nothing userState. Completion events from several concurrent calls
            ' of this overload carry no state that tells them apart.
            Me.Complaint__Save_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The delegate is built on first use and then kept in the field, so later async calls
            ' on the same instance reuse it. It must be assigned before the InvokeAsync line
            ' below, which takes it as the completion callback.
            If (Me.Complaint__Save_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Save_SecureOperationCompleted = AddressOf Me.OnComplaint__Save_SecureOperationCompleted
            End If
            ' Returns without waiting. When the request finishes, the base class calls
            ' OnComplaint__Save_SecureOperationCompleted through the stored delegate. userState
            ' comes back unchanged as the event args' UserState, so it can match a result to its
            ' request.
            Me.InvokeAsync("Complaint__Save_Secure", New Object() {sCode, sWhat}, Me.Complaint__Save_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Complaint__Save_Secure. It follows the same guard-cast-raise
        ''' sequence as the handler above and adds no handling of its own for Error or Cancelled.
        ''' </summary>
        Private Sub OnComplaint__Save_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Complaint__Save_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Complaint__Save_SecureCompleted(Me, New Complaint__Save_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Fax__Save_Fax", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Save_Fax(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date) As String
            ' The XmlElement attribute on bFax makes the serializer send the bytes as base64 text,
            ' four characters for every three bytes. A 3-byte array becomes 4 characters, and a
            ' 1,000-byte fax becomes 4 × 334 = 1,336 characters. oLoc_ID goes out as a Double, and
            ' oDate as an XML dateTime value.
            Dim results() As Object = Me.Invoke("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate})
            ' The string result is returned as received. This proxy does not interpret it, so
            ' success or failure must be judged by the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date)
            ' Forwards with Nothing as userState. The byte array is passed as the same array
            ' reference, not a copy, so changing it before the request is serialized changes what
            ' is sent.
            Me.Fax__Save_FaxAsync(sCode, bFax, oLoc_ID, oDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date, ByVal userState As Object)
            ' The callback delegate for Fax__Save_Fax is created lazily and reused, as in the
            ' other Async overloads. It is never cleared once set.
            If (Me.Fax__Save_FaxOperationCompleted Is Nothing) Then
                Me.Fax__Save_FaxOperationCompleted = AddressOf Me.OnFax__Save_FaxOperationCompleted
            End If
            ' InvokeAsync looks up the synchronous Fax__Save_Fax method by this name and
            ' serializes the array with that method's metadata. The order and types here must
            ' therefore match that method's parameters: code, bytes, location id, date.
            Me.InvokeAsync("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate}, Me.Fax__Save_FaxOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Fax__Save_Fax. Its event args receive the raw Results array,
        ''' from which the returned string is taken.
        ''' </summary>
        Private Sub OnFax__Save_FaxOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Save_FaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context the base class captured when the async call started. With
                ' a UI synchronization context, subscribers run on that UI thread.
                RaiseEvent Fax__Save_FaxCompleted(Me, New Fax__Save_FaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Fax__Pull_Faxes_SQL", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_SQL(ByRef o As System.Data.DataSet, ByVal iLength As Integer) As String
            ' The ByRef DataSet is sent in the request and also comes back as an out value. For
            ' example, a reply array of {"OK", dsReply} leaves o pointing at dsReply and returns
            ' "OK".
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_SQL", New Object() {o, iLength})
            ' The caller's variable is reassigned to the deserialized DataSet from element 1. The
            ' object that was passed in is not modified by this line. If the reply carries no
            ' DataSet, o becomes Nothing.
            o = CType(results(1),System.Data.DataSet)
            ' The return value is read only after o has been assigned, so an invalid cast of
            ' element 1 throws before any string is returned.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer)
            ' Here o is ByVal, so the caller's variable is never updated by the async path. The
            ' returned DataSet is available only through the completion event args built from
            ' invokeArgs.Results.
            Me.Fax__Pull_Faxes_SQLAsync(o, iLength, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer, ByVal userState As Object)
            ' The delegate is created on first use and reused for every later
            ' Fax__Pull_Faxes_SQLAsync call on this instance.
            If (Me.Fax__Pull_Faxes_SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_SQLOperationCompleted
            End If
            ' The request array holds the DataSet and iLength in the same order as the synchronous
            ' signature, so the base class can serialize them against that method.
            Me.InvokeAsync("Fax__Pull_Faxes_SQL", New Object() {o, iLength}, Me.Fax__Pull_Faxes_SQLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Fax__Pull_Faxes_SQL. Results still holds both the returned
        ''' string and the DataSet, in the same two positions the synchronous method reads.
        ''' </summary>
        Private Sub OnFax__Pull_Faxes_SQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Pull_Faxes_SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Pull_Faxes_SQLCompleted(Me, New Fax__Pull_Faxes_SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Fax__Pull_Faxes_2__SQL", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_2__SQL(ByRef o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' dStart and dEnd are sent exactly as given. The client does not check that dStart
            ' precedes dEnd, so any range rule is left to the server. The DataSet travels both
            ' ways, as in Fax__Pull_Faxes_SQL.
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd})
            ' The out DataSet is in element 1 and replaces the caller's reference. A reply without
            ' one leaves o as Nothing.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards with Nothing userState. As with the other pull call, the updated DataSet
            ' reaches the caller only through the completion event.
            Me.Fax__Pull_Faxes_2__SQLAsync(o, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The delegate is lazily created and cached in its own field, separate from
            ' Fax__Pull_Faxes_SQL's delegate, so the two operations raise different events.
            If (Me.Fax__Pull_Faxes_2__SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_2__SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_2__SQLOperationCompleted
            End If
            ' The argument order is DataSet, start, end, matching the synchronous method that
            ' InvokeAsync finds by this name.
            Me.InvokeAsync("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd}, Me.Fax__Pull_Faxes_2__SQLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Fax__Pull_Faxes_2__SQL. Errors and cancellation pass through to
        ''' the event args unchanged.
        ''' </summary>
        Private Sub OnFax__Pull_Faxes_2__SQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.Fax__Pull_Faxes_2__SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Pull_Faxes_2__SQLCompleted(Me, New Fax__Pull_Faxes_2__SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Fetch_Call", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Fetch_Call(ByVal sCode As String, ByVal lID As Long) As String
            ' lID is a 64-bit Long, so any value in its full range is passed without narrowing on
            ' the client side. The reply's first element is cast to String.
            Dim results() As Object = Me.Invoke("Load__Fetch_Call", New Object() {sCode, lID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with Nothing userState to the four-argument overload.
            Me.Load__Fetch_CallAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' The callback delegate is stored once per instance and then reused.
            If (Me.Load__Fetch_CallOperationCompleted Is Nothing) Then
                Me.Load__Fetch_CallOperationCompleted = AddressOf Me.OnLoad__Fetch_CallOperationCompleted
            End If
            ' The two-element array must keep sCode before lID to match the synchronous
            ' Load__Fetch_Call signature.
            Me.InvokeAsync("Load__Fetch_Call", New Object() {sCode, lID}, Me.Load__Fetch_CallOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Fetch_Call. It raises Load__Fetch_CallCompleted only when
        ''' a handler is attached.
        ''' </summary>
        Private Sub OnLoad__Fetch_CallOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Fetch_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Fetch_CallCompleted(Me, New Load__Fetch_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Live_Calls__GetData_Secure", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' oType is a Byte, limited to 0 to 255. Under Option Strict Off, an Integer argument
            ' such as 300 is narrowed implicitly. That narrowing throws OverflowException at the
            ' call site, before any request is built.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            ' The string reply is returned as is. This proxy does not branch on oType.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Forwards with Nothing userState. The Byte range limit also applies to oType here.
            Me.Load__Live_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' The delegate is created on first use and reused for this operation only.
            If (Me.Load__Live_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetData_SecureOperationCompleted
            End If
            ' Sends code, what and type in the synchronous order and returns without blocking.
            Me.InvokeAsync("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Live_Calls__GetData_Secure. The typed args carry the raw
        ''' Results, Error, Cancelled and UserState.
        ''' </summary>
        Private Sub OnLoad__Live_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetData_SecureCompleted(Me, New Load__Live_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Live_Calls__GetData", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' Same parameter shape as Load__Live_Calls__GetData_Secure but a different action
            ' name. The server treats them as separate operations, and nothing on the client links
            ' the two.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Forwards with Nothing userState to the overload that starts the call.
            Me.Load__Live_Calls__GetDataAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' The delegate is cached in a field separate from the _Secure variant's, so each
            ' raises its own completion event.
            If (Me.Load__Live_Calls__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetDataOperationCompleted
            End If
            ' The argument array is serialized against the synchronous Load__Live_Calls__GetData
            ' method found by this name.
            Me.InvokeAsync("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Live_Calls__GetData. Subscribers must inspect Error before
        ''' reading the result.
        ''' </summary>
        Private Sub OnLoad__Live_Calls__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Live_Calls__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetDataCompleted(Me, New Load__Live_Calls__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Closed_Calls__GetData_Secure", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Closed_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' The parameters are code, what and type, as for the live-call variants, and the
            ' return is the string from element 0. oType is again limited to the Byte range of 0
            ' to 255.
            Dim results() As Object = Me.Invoke("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Forwards with Nothing userState to the overload that starts the call.
            Me.Load__Closed_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' The delegate is created once and kept for later calls on this instance.
            If (Me.Load__Closed_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Closed_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Closed_Calls__GetData_SecureOperationCompleted
            End If
            ' Starts the request without blocking. Completion is routed to
            ' OnLoad__Closed_Calls__GetData_SecureOperationCompleted.
            Me.InvokeAsync("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Closed_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Closed_Calls__GetData_Secure. It follows the same
        ''' guard-cast-raise sequence as every other handler here.
        ''' </summary>
        Private Sub OnLoad__Closed_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Closed_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Closed_Calls__GetData_SecureCompleted(Me, New Load__Closed_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Map", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Map(ByVal sCode As String, ByVal sMap As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The return attribute makes the serializer decode the reply from base64 text back
            ' into bytes. For example, 4 characters decode to 3 bytes.
            Dim results() As Object = Me.Invoke("Load__Map", New Object() {sCode, sMap})
            ' A reply with no map yields Nothing from this cast, not an empty array. Callers
            ' should check for Nothing before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String)
            ' Forwards with Nothing userState. The map bytes are delivered only through the
            ' completion event args.
            Me.Load__MapAsync(sCode, sMap, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal userState As Object)
            ' The delegate is created lazily and reused for every Load__MapAsync call on this
            ' instance.
            If (Me.Load__MapOperationCompleted Is Nothing) Then
                Me.Load__MapOperationCompleted = AddressOf Me.OnLoad__MapOperationCompleted
            End If
            ' sCode and sMap are sent in the same order as in the synchronous Load__Map.
            Me.InvokeAsync("Load__Map", New Object() {sCode, sMap}, Me.Load__MapOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Map. The byte array stays inside the Results passed to the
        ''' typed args.
        ''' </summary>
        Private Sub OnLoad__MapOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__MapCompleted(Me, New Load__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Save__Map", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Save__Map(ByVal sCode As String, ByVal sMap As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bMap() As Byte) As Boolean
            ' bMap is sent as base64 text, so a map of n bytes costs 4 × ceiling(n / 3) characters
            ' in the request. For example, 10 bytes become 16 characters.
            Dim results() As Object = Me.Invoke("Save__Map", New Object() {sCode, sMap, bMap})
            ' CType of Nothing to Boolean gives False. A reply without a value therefore reads the
            ' same as an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte)
            ' Forwards with Nothing userState. bMap is passed on as the same array reference.
            Me.Save__MapAsync(sCode, sMap, bMap, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte, ByVal userState As Object)
            ' The delegate is cached on first use. It is needed before the InvokeAsync call below.
            If (Me.Save__MapOperationCompleted Is Nothing) Then
                Me.Save__MapOperationCompleted = AddressOf Me.OnSave__MapOperationCompleted
            End If
            ' The order is code, map name, bytes, matching the synchronous Save__Map parameters.
            Me.InvokeAsync("Save__Map", New Object() {sCode, sMap, bMap}, Me.Save__MapOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Save__Map. Subscribers receive the Boolean only inside Results,
        ''' not as a separate field built here.
        ''' </summary>
        Private Sub OnSave__MapOperationCompleted(ByVal arg As Object)
            If (Not (Me.Save__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Save__MapCompleted(Me, New Save__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Location_List", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Location_List(ByVal sCode As String) As String
            ' This is the only call in this group whose request carries a single argument. The
            ' array holds just sCode.
            Dim results() As Object = Me.Invoke("Load__Location_List", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String)
            ' Forwards with Nothing userState to the overload that starts the call.
            Me.Load__Location_ListAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String, ByVal userState As Object)
            ' The delegate is created lazily and reused afterwards.
            If (Me.Load__Location_ListOperationCompleted Is Nothing) Then
                Me.Load__Location_ListOperationCompleted = AddressOf Me.OnLoad__Location_ListOperationCompleted
            End If
            ' Even a one-argument request is passed as an array, because InvokeAsync takes the
            ' parameters positionally.
            Me.InvokeAsync("Load__Location_List", New Object() {sCode}, Me.Load__Location_ListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Location_List. It raises Load__Location_ListCompleted when
        ''' subscribed.
        ''' </summary>
        Private Sub OnLoad__Location_ListOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Location_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Location_ListCompleted(Me, New Load__Location_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Locations__GetData_Secure", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            ' Sends sCode and sWhat to the secured location action and returns the first reply
            ' element as a string.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData_Secure", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with Nothing userState to the overload that starts the call.
            Me.Load__Locations__GetData_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The delegate is stored once per instance, separately from the one used by
            ' Load__Locations__GetData.
            If (Me.Load__Locations__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Locations__GetData_SecureOperationCompleted
            End If
            ' Returns immediately. Completion is routed to
            ' OnLoad__Locations__GetData_SecureOperationCompleted.
            Me.InvokeAsync("Load__Locations__GetData_Secure", New Object() {sCode, sWhat}, Me.Load__Locations__GetData_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Locations__GetData_Secure. It passes the raw results
        ''' through unchanged.
        ''' </summary>
        Private Sub OnLoad__Locations__GetData_SecureOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Locations__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetData_SecureCompleted(Me, New Load__Locations__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Load__Locations__GetData", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' Same two string parameters as the secured variant but a distinct action, so the
            ' server, not this proxy, decides how the two differ.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with Nothing userState to the overload that starts the call.
            Me.Load__Locations__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The delegate is created on first use and reused afterwards.
            If (Me.Load__Locations__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetDataOperationCompleted = AddressOf Me.OnLoad__Locations__GetDataOperationCompleted
            End If
            ' Serialized against the synchronous Load__Locations__GetData signature found by this
            ' name.
            Me.InvokeAsync("Load__Locations__GetData", New Object() {sCode, sWhat}, Me.Load__Locations__GetDataOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Load__Locations__GetData. Error and Cancelled are forwarded, not
        ''' thrown.
        ''' </summary>
        Private Sub OnLoad__Locations__GetDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.Load__Locations__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetDataCompleted(Me, New Load__Locations__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Location__Update__Mapped_Zones", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Update__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String) As Boolean
            ' Here oLoc_ID is a Single, not the Double used by Fax__Save_Fax. A Single holds whole
            ' numbers exactly only up to 16,777,216, so an id of 16,777,217 is sent as 16,777,216.
            Dim results() As Object = Me.Invoke("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData})
            ' A missing reply value converts to False, the same result as an explicit False from
            ' the server.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String)
            ' Forwards with Nothing userState. The Single precision limit on oLoc_ID applies here
            ' as well.
            Me.Location__Update__Mapped_ZonesAsync(sCode, oLoc_ID, sData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String, ByVal userState As Object)
            ' The delegate is lazily created and kept in this operation's own field.
            If (Me.Location__Update__Mapped_ZonesOperationCompleted Is Nothing) Then
                Me.Location__Update__Mapped_ZonesOperationCompleted = AddressOf Me.OnLocation__Update__Mapped_ZonesOperationCompleted
            End If
            ' Sends code, location id and data, in the order the synchronous method declares them.
            Me.InvokeAsync("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData}, Me.Location__Update__Mapped_ZonesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for Location__Update__Mapped_Zones. The Boolean outcome stays inside
        ''' Results.
        ''' </summary>
        Private Sub OnLocation__Update__Mapped_ZonesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Location__Update__Mapped_ZonesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Location__Update__Mapped_ZonesCompleted(Me, New Location__Update__Mapped_ZonesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.vendor.example/pulsar/actions/Location__Load__Mapped_Zones", RequestNamespace:="http://ws.vendor.example/pulsar/actions/", ResponseNamespace:="http://ws.vendor.example/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Load__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single) As String
            ' The location id is again a Single, with the same exact-integer limit of 16,777,216.
            ' The zones come back as the string in element 0.
            Dim results() As Object = Me.Invoke("Location__Load__Mapped_Zones", New Object() {sCode, oLoc_ID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Load__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single)
            ' Forwards to the overload that takes a userState, passing Nothing, as every two-step
            ' Async pair here does.
            Me.Location__Load__Mapped_ZonesAsync(sCode, oLoc_ID, Nothing)
        End Sub
        
    End Class
    
End Namespace
