' Client-side SOAP proxy calls for a set of remote operations: saving a complaint or a fax,
' pulling fax rows as a DataSet, fetching call and location data as strings, and loading or saving
' map bytes. Most operations come in three parts. A blocking function packs its arguments into an
' Object array for the inherited Invoke and casts the reply elements. An async pair forwards to
' the overload taking userState, which creates a per-operation completion delegate on first use
' and hands it to InvokeAsync. A private callback then wraps the InvokeCompletedEventArgs into a
' typed event args object and raises the matching event. Handlers must be attached before an async
' call finishes, because the callback drops the outcome when no handler is attached.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.torbeRia
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub Complaint__Save_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' The completion delegate is created only on the first async call of this operation
            ' and kept in the field. Every later call reuses that same delegate instead of
            ' allocating a new one.
            If (Me.Complaint__Save_SecureOperationCompleted Is Nothing) Then
                Me.Complaint__Save_SecureOperationCompleted = AddressOf Me.OnComplaint__Save_SecureOperationCompleted
            End If
            ' The Object array must list the arguments in the SOAP parameter order of the
            ' operation. InvokeAsync returns at once and later calls the delegate with an
            ' InvokeCompletedEventArgs, passing userState through unchanged so a handler can tell
            ' overlapping calls apart.
            Me.InvokeAsync("Complaint__Save_Secure", New Object() {sCode, sWhat}, Me.Complaint__Save_SecureOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per async call when it ends, whether it succeeded, failed with a fault or was
        ''' cancelled. For calls started by this class, arg is the InvokeCompletedEventArgs built by
        ''' InvokeAsync, so the cast below matches.
        ''' </summary>
        Private Sub OnComplaint__Save_SecureOperationCompleted(ByVal arg As Object)
            ' The hidden event backing field is Nothing while no handler is attached. In that case
            ' the result, any error and the cancelled flag are discarded without notice.
            If (Not (Me.Complaint__Save_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are into the typed
                ' args. A handler should check Error and Cancelled before reading the outcome.
                RaiseEvent Complaint__Save_SecureCompleted(Me, New Complaint__Save_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Fax__Save_Fax", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Save_Fax(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date) As String
            ' Invoke blocks the calling thread until the reply arrives, and a SOAP fault surfaces
            ' here as a thrown exception rather than a return value. The SOAP action and the
            ' wrapped literal namespaces come from the attribute above, and bFax travels as base64
            ' text because of its XmlElement attribute.
            Dim results() As Object = Me.Invoke("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate})
            ' With no ByRef parameters, the reply array holds only the return value, at index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date)
            ' Passes Nothing as userState, so two such calls running at once cannot be told apart
            ' by UserState in the completed handler.
            Me.Fax__Save_FaxAsync(sCode, bFax, oLoc_ID, oDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Save_FaxAsync(ByVal sCode As String, ByVal bFax() As Byte, ByVal oLoc_ID As Double, ByVal oDate As Date, ByVal userState As Object)
            ' Each operation has its own delegate field and callback, so a fax save completion is
            ' routed only to the fax save event.
            If (Me.Fax__Save_FaxOperationCompleted Is Nothing) Then
                Me.Fax__Save_FaxOperationCompleted = AddressOf Me.OnFax__Save_FaxOperationCompleted
            End If
            ' oLoc_ID is a Double and is serialized as an XML double. oDate goes out as an XML
            ' dateTime.
            Me.InvokeAsync("Fax__Save_Fax", New Object() {sCode, bFax, oLoc_ID, oDate}, Me.Fax__Save_FaxOperationCompleted, userState)
        End Sub
        
        Private Sub OnFax__Save_FaxOperationCompleted(ByVal arg As Object)
            ' As with the complaint callback, when no handler is attached the returned string and
            ' any error are dropped.
            If (Not (Me.Fax__Save_FaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Save_FaxCompleted(Me, New Fax__Save_FaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Fax__Pull_Faxes_SQL", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_SQL(ByRef o As System.Data.DataSet, ByVal iLength As Integer) As String
            ' o is sent as a request parameter and, being ByRef, also comes back in the reply. The
            ' reply therefore has the return string at index 0 followed by the DataSet.
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_SQL", New Object() {o, iLength})
            ' Assigning results(1) replaces the caller's reference with the deserialized DataSet
            ' rather than filling the passed object in place. For example, a caller passing ds
            ' with iLength 10 ends up with ds pointing to the reply's DataSet, while the function
            ' returns the string from index 0.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer)
            ' The async form takes the DataSet ByVal, so the caller's variable is never updated.
            ' The returned DataSet reaches the caller only through the completed event args.
            Me.Fax__Pull_Faxes_SQLAsync(o, iLength, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_SQLAsync(ByVal o As System.Data.DataSet, ByVal iLength As Integer, ByVal userState As Object)
            ' Same lazy delegate creation as the other operations. The delegate must exist before
            ' InvokeAsync is called, which is why the check comes first.
            If (Me.Fax__Pull_Faxes_SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_SQLOperationCompleted
            End If
            ' The DataSet and the length are sent in the same order as in the blocking call, so
            ' both forms produce the same request body.
            Me.InvokeAsync("Fax__Pull_Faxes_SQL", New Object() {o, iLength}, Me.Fax__Pull_Faxes_SQLOperationCompleted, userState)
        End Sub
        
        Private Sub OnFax__Pull_Faxes_SQLOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the DataSet returned by the server is discarded.
            If (Not (Me.Fax__Pull_Faxes_SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the whole Results array, which for this operation holds
                ' both the string and the DataSet.
                RaiseEvent Fax__Pull_Faxes_SQLCompleted(Me, New Fax__Pull_Faxes_SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Fax__Pull_Faxes_2__SQL", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Fax__Pull_Faxes_2__SQL(ByRef o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date) As String
            ' Same two-way DataSet exchange as the previous pull, but it sends a start and an end
            ' date instead of a length. Both dates go out as XML dateTime values, and no check
            ' here makes dStart come before dEnd.
            Dim results() As Object = Me.Invoke("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd})
            ' Index 1 is the returned DataSet and index 0 the string result, matching the order
            ' the reply lists the return value and then the ByRef parameter.
            o = CType(results(1),System.Data.DataSet)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date)
            ' Forwards with a Nothing user state. The caller's DataSet variable stays unchanged,
            ' because the parameter is ByVal here.
            Me.Fax__Pull_Faxes_2__SQLAsync(o, dStart, dEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Fax__Pull_Faxes_2__SQLAsync(ByVal o As System.Data.DataSet, ByVal dStart As Date, ByVal dEnd As Date, ByVal userState As Object)
            ' The delegate for this date-range pull is separate from the one for the length-based
            ' pull, so completions of the two never mix.
            If (Me.Fax__Pull_Faxes_2__SQLOperationCompleted Is Nothing) Then
                Me.Fax__Pull_Faxes_2__SQLOperationCompleted = AddressOf Me.OnFax__Pull_Faxes_2__SQLOperationCompleted
            End If
            ' The three values are positional: swapping dStart and dEnd in the array would send
            ' them under each other's parameter names.
            Me.InvokeAsync("Fax__Pull_Faxes_2__SQL", New Object() {o, dStart, dEnd}, Me.Fax__Pull_Faxes_2__SQLOperationCompleted, userState)
        End Sub
        
        Private Sub OnFax__Pull_Faxes_2__SQLOperationCompleted(ByVal arg As Object)
            ' Without a handler, the date-range result is dropped.
            If (Not (Me.Fax__Pull_Faxes_2__SQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Fax__Pull_Faxes_2__SQLCompleted(Me, New Fax__Pull_Faxes_2__SQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Fetch_Call", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Fetch_Call(ByVal sCode As String, ByVal lID As Long) As String
            ' lID is a 64-bit Long, sent as an XML long next to the code string. The reply is a
            ' single string at index 0.
            Dim results() As Object = Me.Invoke("Load__Fetch_Call", New Object() {sCode, lID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long)
            ' Forwards with a Nothing user state to the overload below.
            Me.Load__Fetch_CallAsync(sCode, lID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Fetch_CallAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            ' Created once, then reused by every later async fetch.
            If (Me.Load__Fetch_CallOperationCompleted Is Nothing) Then
                Me.Load__Fetch_CallOperationCompleted = AddressOf Me.OnLoad__Fetch_CallOperationCompleted
            End If
            ' Arguments are in the same order as the blocking fetch, so both forms reach the same
            ' operation with the same payload.
            Me.InvokeAsync("Load__Fetch_Call", New Object() {sCode, lID}, Me.Load__Fetch_CallOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Fetch_CallOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the fetched string never reaches the caller.
            If (Not (Me.Load__Fetch_CallCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Fetch_CallCompleted(Me, New Load__Fetch_CallCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Live_Calls__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' oType is a Byte, so only 0 through 255 can be sent. It goes out as an XML
            ' unsignedByte after the two strings.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Forwards with a Nothing user state.
            Me.Load__Live_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' This operation has its own delegate field, separate from the non-secure variant
            ' below.
            If (Me.Load__Live_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetData_SecureOperationCompleted
            End If
            ' The three values are sent positionally as code, what and type.
            Me.InvokeAsync("Load__Live_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Live_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            ' Without a handler, the returned string is discarded.
            If (Not (Me.Load__Live_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetData_SecureCompleted(Me, New Load__Live_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Live_Calls__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Live_Calls__GetData(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' Takes the same three arguments as the secure variant but sends a different SOAP
            ' action. Which server operation runs is chosen only by the operation name and the
            ' attribute.
            Dim results() As Object = Me.Invoke("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Forwards with a Nothing user state.
            Me.Load__Live_Calls__GetDataAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Live_Calls__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' Lazily created, as for every other operation.
            If (Me.Load__Live_Calls__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Live_Calls__GetDataOperationCompleted = AddressOf Me.OnLoad__Live_Calls__GetDataOperationCompleted
            End If
            ' The operation name passed here must match the one in the blocking call's attribute,
            ' or the async call would reach a different server operation.
            Me.InvokeAsync("Load__Live_Calls__GetData", New Object() {sCode, sWhat, oType}, Me.Load__Live_Calls__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Live_Calls__GetDataOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the result of this call is dropped.
            If (Not (Me.Load__Live_Calls__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Live_Calls__GetDataCompleted(Me, New Load__Live_Calls__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Closed_Calls__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Closed_Calls__GetData_Secure(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte) As String
            ' Same shape as the live call requests: two strings and a Byte type, with the reply
            ' string at index 0.
            Dim results() As Object = Me.Invoke("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte)
            ' Forwards with a Nothing user state.
            Me.Load__Closed_Calls__GetData_SecureAsync(sCode, sWhat, oType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Closed_Calls__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal oType As Byte, ByVal userState As Object)
            ' Separate delegate field for closed call requests.
            If (Me.Load__Closed_Calls__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Closed_Calls__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Closed_Calls__GetData_SecureOperationCompleted
            End If
            ' Values are sent in the same order as the blocking call.
            Me.InvokeAsync("Load__Closed_Calls__GetData_Secure", New Object() {sCode, sWhat, oType}, Me.Load__Closed_Calls__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Closed_Calls__GetData_SecureOperationCompleted(ByVal arg As Object)
            ' Without a handler, the closed call data is discarded.
            If (Not (Me.Load__Closed_Calls__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Closed_Calls__GetData_SecureCompleted(Me, New Load__Closed_Calls__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Map", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Map(ByVal sCode As String, ByVal sMap As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The XmlElement attribute on the return type makes the reply element decode from
            ' base64 text into bytes. results(0) is then cast straight to Byte().
            Dim results() As Object = Me.Invoke("Load__Map", New Object() {sCode, sMap})
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String)
            ' Forwards with a Nothing user state.
            Me.Load__MapAsync(sCode, sMap, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal userState As Object)
            ' Created once, then reused for every later map load.
            If (Me.Load__MapOperationCompleted Is Nothing) Then
                Me.Load__MapOperationCompleted = AddressOf Me.OnLoad__MapOperationCompleted
            End If
            ' Only the code and the map name are sent. The bytes come back through the completed
            ' event args.
            Me.InvokeAsync("Load__Map", New Object() {sCode, sMap}, Me.Load__MapOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__MapOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the downloaded bytes are dropped.
            If (Not (Me.Load__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__MapCompleted(Me, New Load__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Save__Map", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Save__Map(ByVal sCode As String, ByVal sMap As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bMap() As Byte) As Boolean
            ' bMap is base64-encoded into the request by its XmlElement attribute. For large maps
            ' the request grows to about four thirds of the byte count: 3,000 bytes become 4,000
            ' characters.
            Dim results() As Object = Me.Invoke("Save__Map", New Object() {sCode, sMap, bMap})
            ' The boxed reply at index 0 is converted to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte)
            ' Forwards with a Nothing user state.
            Me.Save__MapAsync(sCode, sMap, bMap, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Save__MapAsync(ByVal sCode As String, ByVal sMap As String, ByVal bMap() As Byte, ByVal userState As Object)
            ' The map save has its own delegate, separate from the map load.
            If (Me.Save__MapOperationCompleted Is Nothing) Then
                Me.Save__MapOperationCompleted = AddressOf Me.OnSave__MapOperationCompleted
            End If
            ' The byte array is passed in the Object array like any other argument and is
            ' base64-encoded when the request is built.
            Me.InvokeAsync("Save__Map", New Object() {sCode, sMap, bMap}, Me.Save__MapOperationCompleted, userState)
        End Sub
        
        Private Sub OnSave__MapOperationCompleted(ByVal arg As Object)
            ' Without a handler, the Boolean outcome of the save is lost.
            If (Not (Me.Save__MapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Save__MapCompleted(Me, New Save__MapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Location_List", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Location_List(ByVal sCode As String) As String
            ' Even a single argument must be wrapped in an Object array, because Invoke matches
            ' values to parameters by position.
            Dim results() As Object = Me.Invoke("Load__Location_List", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String)
            ' Forwards with a Nothing user state.
            Me.Load__Location_ListAsync(sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Location_ListAsync(ByVal sCode As String, ByVal userState As Object)
            ' Lazily created, as elsewhere.
            If (Me.Load__Location_ListOperationCompleted Is Nothing) Then
                Me.Load__Location_ListOperationCompleted = AddressOf Me.OnLoad__Location_ListOperationCompleted
            End If
            ' Sends only the code string, in a one-element array.
            Me.InvokeAsync("Load__Location_List", New Object() {sCode}, Me.Load__Location_ListOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Location_ListOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the returned list string is discarded.
            If (Not (Me.Load__Location_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Location_ListCompleted(Me, New Load__Location_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Locations__GetData_Secure", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData_Secure(ByVal sCode As String, ByVal sWhat As String) As String
            ' Two strings are sent, and the reply string sits at index 0.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData_Secure", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with a Nothing user state.
            Me.Load__Locations__GetData_SecureAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetData_SecureAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Separate delegate field from the non-secure location request.
            If (Me.Load__Locations__GetData_SecureOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetData_SecureOperationCompleted = AddressOf Me.OnLoad__Locations__GetData_SecureOperationCompleted
            End If
            ' Arguments are in the same order as the blocking call.
            Me.InvokeAsync("Load__Locations__GetData_Secure", New Object() {sCode, sWhat}, Me.Load__Locations__GetData_SecureOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Locations__GetData_SecureOperationCompleted(ByVal arg As Object)
            ' Without a handler, the location data is dropped.
            If (Not (Me.Load__Locations__GetData_SecureCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetData_SecureCompleted(Me, New Load__Locations__GetData_SecureCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load__Locations__GetData", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load__Locations__GetData(ByVal sCode As String, ByVal sWhat As String) As String
            ' Takes the same arguments as the secure variant above but targets a different SOAP
            ' action.
            Dim results() As Object = Me.Invoke("Load__Locations__GetData", New Object() {sCode, sWhat})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String)
            ' Forwards with a Nothing user state.
            Me.Load__Locations__GetDataAsync(sCode, sWhat, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Load__Locations__GetDataAsync(ByVal sCode As String, ByVal sWhat As String, ByVal userState As Object)
            ' Created once, then reused for every later call.
            If (Me.Load__Locations__GetDataOperationCompleted Is Nothing) Then
                Me.Load__Locations__GetDataOperationCompleted = AddressOf Me.OnLoad__Locations__GetDataOperationCompleted
            End If
            ' The operation name must match the attribute on the blocking call.
            Me.InvokeAsync("Load__Locations__GetData", New Object() {sCode, sWhat}, Me.Load__Locations__GetDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnLoad__Locations__GetDataOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the returned string is lost.
            If (Not (Me.Load__Locations__GetDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Load__Locations__GetDataCompleted(Me, New Load__Locations__GetDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Location__Update__Mapped_Zones", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Location__Update__Mapped_Zones(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String) As Boolean
            ' oLoc_ID is a Single here and is serialized as an XML float, while the fax save takes
            ' a Double. A Single holds 24 bits of mantissa, so a value of 16777217 would be sent
            ' as 16777216.
            Dim results() As Object = Me.Invoke("Location__Update__Mapped_Zones", New Object() {sCode, oLoc_ID, sData})
            ' The boxed reply at index 0 is converted to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Location__Update__Mapped_ZonesAsync(ByVal sCode As String, ByVal oLoc_ID As Single, ByVal sData As String)
            ' Forwards with a Nothing user state to the overload that also takes userState.
            Me.Location__Update__Mapped_ZonesAsync(sCode, oLoc_ID, sData, Nothing)
        End Sub
        
    End Class
    
End Namespace
