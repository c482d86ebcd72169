' Wraps remote SOAP operations for loading personnel data, recording dispatch closeouts, account
' signup, sending email, adding event-log entries, and inserting, loading, updating and checking
' GPS key and zip-code records carried as byte arrays. Most operations come as a blocking function
' that hands its arguments to the inherited Invoke and casts element 0 of the returned array, plus
' async overloads where the shorter one forwards Nothing as userState. The longer overload creates
' the operation's callback delegate on first use, keeps it in a field for later calls, and calls
' InvokeAsync. When the call ends, the base class calls the private completion handler, which
' raises the matching Completed event with the results, error, cancel flag and userState.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torbeRia_p

    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The attribute gives the SOAPAction header value and the request and response namespaces.
        ''' Wrapped style puts all parameters inside one element named after the operation. Literal
        ''' use serializes them as plain XML with no SOAP encoding. Changing any of these values
        ''' changes the message on the wire, and the server would then no longer match it to this
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Load_Personnel_SEC_Ver_4", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Load_Personnel_SEC_Ver_4(ByVal sCode As String, ByVal POB As String, ByRef ER As String) As String
            ' Invoke looks up this class's method by the name string, so the string must match the
            ' method name exactly. It also maps the object array to parameters by position, so the
            ' array must keep the same order as the parameter list. ER is sent as well because it
            ' is a ByRef parameter, which makes it an in/out value on the wire.
            Dim results() As Object = Me.Invoke("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER})
            ' For a ByRef parameter, Invoke returns the server's outgoing value after the return
            ' value. Element 0 is the function result and element 1 is the new ER, and this line
            ' copies that new ER back into the caller's variable.
            ER = CType(results(1),String)
            ' When the server answers with a SOAP fault, Invoke throws before reaching this line,
            ' so the cast runs only on a normal reply.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState, so a Completed handler cannot tell this call apart from
        ''' another one still pending.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String)
            Me.Load_Personnel_SEC_Ver_4Async(sCode, POB, ER, Nothing)
        End Sub

        ''' <summary>
        ''' ER is ByVal here because an async call cannot write back into the caller's variable. The
        ''' server's ER value is delivered to the Completed handler inside the results array
        ''' instead.
        ''' </summary>
        Public Overloads Sub Load_Personnel_SEC_Ver_4Async(ByVal sCode As String, ByVal POB As String, ByVal ER As String, ByVal userState As Object)
            ' The delegate is created once per client instance and then reused. Each later async
            ' call of this operation passes the same callback, so no new delegate is allocated per
            ' call.
            If (Me.Load_Personnel_SEC_Ver_4OperationCompleted Is Nothing) Then
                Me.Load_Personnel_SEC_Ver_4OperationCompleted = AddressOf Me.OnLoad_Personnel_SEC_Ver_4OperationCompleted
            End If
            ' InvokeAsync returns at once. The base class later calls the stored delegate with an
            ' InvokeCompletedEventArgs, posted through the synchronization context that was
            ' current when the call started. In a UI app this is usually the UI thread.
            Me.InvokeAsync("Load_Personnel_SEC_Ver_4", New Object() {sCode, POB, ER}, Me.Load_Personnel_SEC_Ver_4OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The base class calls this once per finished async call, with arg holding the outcome of
        ''' that call.
        ''' </summary>
        Private Sub OnLoad_Personnel_SEC_Ver_4OperationCompleted(ByVal arg As Object)
            ' Load_Personnel_SEC_Ver_4CompletedEvent is the hidden field that Visual Basic creates
            ' behind the event. Checking it for Nothing skips building event args when no handler
            ' is attached. In that case the result, including any error, is silently dropped.
            If (Not (Me.Load_Personnel_SEC_Ver_4CompletedEvent) Is Nothing) Then
                ' The cast holds because the base class always passes InvokeCompletedEventArgs to
                ' callbacks registered through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is passed on, not only element 0. This lets the
                ' event-args type read both the return value and the ER value that came back by
                ' reference. The Error and Cancelled flags tell a handler whether Results can be
                ' read at all.
                RaiseEvent Load_Personnel_SEC_Ver_4Completed(Me, New Load_Personnel_SEC_Ver_4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The binding setup is the same as the other operations: wrapped, literal document style
        ''' under one shared namespace. Only the action name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Closeout__Dispatch__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Closeout__Dispatch__Insert(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer) As Boolean
            ' oLoc_ID is a Single and lCall_ID a Long, so the serializer writes them as float and
            ' long XML values. If their types changed, the request would no longer match the
            ' schema the server expects. The eight values must stay in parameter order.
            Dim results() As Object = Me.Invoke("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type})
            ' The Boolean is taken straight from the reply element. A fault throws inside Invoke
            ' before the cast runs.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Same call with no userState, so it is indistinguishable from other pending closeout
        ''' inserts when it completes.
        ''' </summary>
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer)
            Me.Closeout__Dispatch__InsertAsync(sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type, Nothing)
        End Sub

        ''' <summary>
        ''' All eight arguments travel in one object array, in the same order as the blocking
        ''' version. userState is kept apart from them and is returned unchanged in the event args.
        ''' </summary>
        Public Overloads Sub Closeout__Dispatch__InsertAsync(ByVal sCode As String, ByVal sDispatched_By As String, ByVal sLocation As String, ByVal oLoc_ID As Single, ByVal lCall_ID As Long, ByVal iCall_Length As Integer, ByVal sCall_Reason As String, ByVal iCall_Reason__Type As Integer, ByVal userState As Object)
            If (Me.Closeout__Dispatch__InsertOperationCompleted Is Nothing) Then
                Me.Closeout__Dispatch__InsertOperationCompleted = AddressOf Me.OnCloseout__Dispatch__InsertOperationCompleted
            End If
            ' The callback field is set just above, so it is never Nothing when it reaches
            ' InvokeAsync.
            Me.InvokeAsync("Closeout__Dispatch__Insert", New Object() {sCode, sDispatched_By, sLocation, oLoc_ID, lCall_ID, iCall_Length, sCall_Reason, iCall_Reason__Type}, Me.Closeout__Dispatch__InsertOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when a Closeout__Dispatch__Insert request finishes, successfully or not.
        ''' </summary>
        Private Sub OnCloseout__Dispatch__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Closeout__Dispatch__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Closeout__Dispatch__InsertCompleted(Me, New Closeout__Dispatch__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation takes only the code string and returns a string, so the request wrapper
        ''' holds a single element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/pulsar_account__Signup", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pulsar_account__Signup(ByVal sCode As String) As String
            ' A one-element array, because the only parameter is sCode.
            Dim results() As Object = Me.Invoke("pulsar_account__Signup", New Object() {sCode})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String)
            Me.pulsar_account__SignupAsync(sCode, Nothing)
        End Sub

        ''' <summary>
        ''' Creates the callback on first use and starts the call. The string result reaches
        ''' subscribers through the event args.
        ''' </summary>
        Public Overloads Sub pulsar_account__SignupAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.pulsar_account__SignupOperationCompleted Is Nothing) Then
                Me.pulsar_account__SignupOperationCompleted = AddressOf Me.Onpulsar_account__SignupOperationCompleted
            End If
            Me.InvokeAsync("pulsar_account__Signup", New Object() {sCode}, Me.pulsar_account__SignupOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the finished call's outcome in typed event args, but only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub Onpulsar_account__SignupOperationCompleted(ByVal arg As Object)
            If (Not (Me.pulsar_account__SignupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pulsar_account__SignupCompleted(Me, New pulsar_account__SignupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' A Sub with no return value, so the reply carries no result that callers read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Email_Submit", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Email_Submit(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            ' The returned array is discarded because the operation returns no data. A fault still
            ' surfaces as an exception thrown from Invoke.
            Me.Invoke("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML})
        End Sub

        ''' <summary>
        ''' Forwards with a Nothing userState to the overload that sets up the callback.
        ''' </summary>
        Public Overloads Sub Email_SubmitAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean)
            Me.Email_SubmitAsync(sCode, sTarget, sSubject, sBody, sFrom, Is_HTML, Nothing)
        End Sub

        ''' <summary>
        ''' Is_HTML is serialized as an XML boolean next to the five strings, in the order the
        ''' parameters are declared.
        ''' </summary>
        Public Overloads Sub Email_SubmitAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal Is_HTML As Boolean, ByVal userState As Object)
            If (Me.Email_SubmitOperationCompleted Is Nothing) Then
                Me.Email_SubmitOperationCompleted = AddressOf Me.OnEmail_SubmitOperationCompleted
            End If
            Me.InvokeAsync("Email_Submit", New Object() {sCode, sTarget, sSubject, sBody, sFrom, Is_HTML}, Me.Email_SubmitOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler for Email_Submit.
        ''' </summary>
        Private Sub OnEmail_SubmitOperationCompleted(ByVal arg As Object)
            If (Not (Me.Email_SubmitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the framework's plain AsyncCompletedEventArgs rather than a typed subclass,
                ' since there are no results to expose. Handlers can only check Error, Cancelled
                ' and UserState.
                RaiseEvent Email_SubmitCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Call_ID_Tracker is a Long and is sent as an XML long next to three strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/Event_Log__Add_New", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Event_Log__Add_New(ByVal sCode As String, ByVal Call_ID_Tracker As Long, ByVal sMsg As String, ByVal sOwner As String) As Boolean
            ' The parameter order sCode, Call_ID_Tracker, sMsg, sOwner must match the method
            ' signature so that Invoke serializes each value under the right element.
            Dim results() As Object = Me.Invoke("Event_Log__Add_New", New Object() {sCode, Call_ID_Tracker, sMsg, sOwner})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub Event_Log__Add_NewAsync(ByVal sCode As String, ByVal Call_ID_Tracker As Long, ByVal sMsg As String, ByVal sOwner As String)
            Me.Event_Log__Add_NewAsync(sCode, Call_ID_Tracker, sMsg, sOwner, Nothing)
        End Sub

        ''' <summary>
        ''' Creates the completion delegate the first time and starts the non-blocking log insert.
        ''' </summary>
        Public Overloads Sub Event_Log__Add_NewAsync(ByVal sCode As String, ByVal Call_ID_Tracker As Long, ByVal sMsg As String, ByVal sOwner As String, ByVal userState As Object)
            If (Me.Event_Log__Add_NewOperationCompleted Is Nothing) Then
                Me.Event_Log__Add_NewOperationCompleted = AddressOf Me.OnEvent_Log__Add_NewOperationCompleted
            End If
            Me.InvokeAsync("Event_Log__Add_New", New Object() {sCode, Call_ID_Tracker, sMsg, sOwner}, Me.Event_Log__Add_NewOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises Event_Log__Add_NewCompleted with the Boolean result array, but only when at least
        ''' one handler is subscribed.
        ''' </summary>
        Private Sub OnEvent_Log__Add_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me.Event_Log__Add_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Event_Log__Add_NewCompleted(Me, New Event_Log__Add_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Because of the base64Binary data type, bData is written as one base64 text element
        ''' rather than a sequence of byte elements. A 3-byte array, for example, becomes 4 base64
        ''' characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/GPS__Keys__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GPS__Keys__Insert(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Long
            ' The byte array is placed in the argument array as it is, and encoding happens during
            ' serialization inside Invoke.
            Dim results() As Object = Me.Invoke("GPS__Keys__Insert", New Object() {sCode, bData})
            Return CType(results(0),Long)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GPS__Keys__InsertAsync(ByVal sCode As String, ByVal bData() As Byte)
            Me.GPS__Keys__InsertAsync(sCode, bData, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy delegate setup as the other operations, here for GPS__Keys__Insert.
        ''' </summary>
        Public Overloads Sub GPS__Keys__InsertAsync(ByVal sCode As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.GPS__Keys__InsertOperationCompleted Is Nothing) Then
                Me.GPS__Keys__InsertOperationCompleted = AddressOf Me.OnGPS__Keys__InsertOperationCompleted
            End If
            Me.InvokeAsync("GPS__Keys__Insert", New Object() {sCode, bData}, Me.GPS__Keys__InsertOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The typed event args built here expose the Long result from Results to handlers.
        ''' </summary>
        Private Sub OnGPS__Keys__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.GPS__Keys__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GPS__Keys__InsertCompleted(Me, New GPS__Keys__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The base64Binary attribute on the return type tells the serializer to decode the
        ''' response element from base64 back into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/GPS__Keys__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GPS__Keys__Load(ByVal sCode As String, ByVal lID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' lID selects the record to load and is sent as an XML long.
            Dim results() As Object = Me.Invoke("GPS__Keys__Load", New Object() {sCode, lID})
            ' The cast yields a Byte array decoded by the serializer. An element the server sends
            ' as nil would come back as Nothing, so callers that index the result should check for
            ' that.
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GPS__Keys__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            Me.GPS__Keys__LoadAsync(sCode, lID, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the non-blocking load. The decoded bytes reach handlers through
        ''' GPS__Keys__LoadCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GPS__Keys__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.GPS__Keys__LoadOperationCompleted Is Nothing) Then
                Me.GPS__Keys__LoadOperationCompleted = AddressOf Me.OnGPS__Keys__LoadOperationCompleted
            End If
            Me.InvokeAsync("GPS__Keys__Load", New Object() {sCode, lID}, Me.GPS__Keys__LoadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises GPS__Keys__LoadCompleted only when it has subscribers.
        ''' </summary>
        Private Sub OnGPS__Keys__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.GPS__Keys__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GPS__Keys__LoadCompleted(Me, New GPS__Keys__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Device_ID is a Long here, while GPS__Keys__Cancel takes its device ID as a String. Each
        ''' is serialized as its own declared type, so one variable cannot feed both calls without a
        ''' conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/GPS__Keys__Is_Active", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GPS__Keys__Is_Active(ByVal sCode As String, ByVal Device_ID As Long) As Boolean
            ' The two arguments go in declaration order.
            Dim results() As Object = Me.Invoke("GPS__Keys__Is_Active", New Object() {sCode, Device_ID})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GPS__Keys__Is_ActiveAsync(ByVal sCode As String, ByVal Device_ID As Long)
            Me.GPS__Keys__Is_ActiveAsync(sCode, Device_ID, Nothing)
        End Sub

        ''' <summary>
        ''' Creates the GPS__Keys__Is_Active callback once per instance, then starts the call.
        ''' </summary>
        Public Overloads Sub GPS__Keys__Is_ActiveAsync(ByVal sCode As String, ByVal Device_ID As Long, ByVal userState As Object)
            If (Me.GPS__Keys__Is_ActiveOperationCompleted Is Nothing) Then
                Me.GPS__Keys__Is_ActiveOperationCompleted = AddressOf Me.OnGPS__Keys__Is_ActiveOperationCompleted
            End If
            Me.InvokeAsync("GPS__Keys__Is_Active", New Object() {sCode, Device_ID}, Me.GPS__Keys__Is_ActiveOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Builds typed args carrying the Boolean result when a handler is attached.
        ''' </summary>
        Private Sub OnGPS__Keys__Is_ActiveOperationCompleted(ByVal arg As Object)
            If (Not (Me.GPS__Keys__Is_ActiveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GPS__Keys__Is_ActiveCompleted(Me, New GPS__Keys__Is_ActiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Like the insert call, this sends a base64-encoded byte array, but it returns a Boolean
        ''' instead of a Long.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/GPS__Keys__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GPS__Keys__Update(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' The argument array holds the code and the raw bytes. Base64 encoding happens during
            ' serialization.
            Dim results() As Object = Me.Invoke("GPS__Keys__Update", New Object() {sCode, bData})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GPS__Keys__UpdateAsync(ByVal sCode As String, ByVal bData() As Byte)
            Me.GPS__Keys__UpdateAsync(sCode, bData, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy delegate setup, here for GPS__Keys__Update.
        ''' </summary>
        Public Overloads Sub GPS__Keys__UpdateAsync(ByVal sCode As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.GPS__Keys__UpdateOperationCompleted Is Nothing) Then
                Me.GPS__Keys__UpdateOperationCompleted = AddressOf Me.OnGPS__Keys__UpdateOperationCompleted
            End If
            Me.InvokeAsync("GPS__Keys__Update", New Object() {sCode, bData}, Me.GPS__Keys__UpdateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises GPS__Keys__UpdateCompleted with the reply's result array.
        ''' </summary>
        Private Sub OnGPS__Keys__UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GPS__Keys__UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GPS__Keys__UpdateCompleted(Me, New GPS__Keys__UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' All four parameters are strings, so each is sent as a plain XML string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/GPS__Keys__Cancel", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GPS__Keys__Cancel(ByVal sCode As String, ByVal Device_ID As String, ByVal CName As String, ByVal CID As String) As Boolean
            ' Order matters: Device_ID, CName and CID are all strings, so swapping them would
            ' compile but send the values under the wrong elements.
            Dim results() As Object = Me.Invoke("GPS__Keys__Cancel", New Object() {sCode, Device_ID, CName, CID})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GPS__Keys__CancelAsync(ByVal sCode As String, ByVal Device_ID As String, ByVal CName As String, ByVal CID As String)
            Me.GPS__Keys__CancelAsync(sCode, Device_ID, CName, CID, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the cancel call without blocking and reuses the stored callback after the first
        ''' call.
        ''' </summary>
        Public Overloads Sub GPS__Keys__CancelAsync(ByVal sCode As String, ByVal Device_ID As String, ByVal CName As String, ByVal CID As String, ByVal userState As Object)
            If (Me.GPS__Keys__CancelOperationCompleted Is Nothing) Then
                Me.GPS__Keys__CancelOperationCompleted = AddressOf Me.OnGPS__Keys__CancelOperationCompleted
            End If
            Me.InvokeAsync("GPS__Keys__Cancel", New Object() {sCode, Device_ID, CName, CID}, Me.GPS__Keys__CancelOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Completion handler that raises GPS__Keys__CancelCompleted only when it has subscribers.
        ''' </summary>
        Private Sub OnGPS__Keys__CancelOperationCompleted(ByVal arg As Object)
            If (Not (Me.GPS__Keys__CancelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GPS__Keys__CancelCompleted(Me, New GPS__Keys__CancelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' DID and New_DID are both strings. The server receives them as two distinct elements in
        ''' this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/GPS__Keys__Update_Device", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GPS__Keys__Update_Device(ByVal sCode As String, ByVal DID As String, ByVal New_DID As String) As Boolean
            ' Swapping DID and New_DID in this array would still compile, so their order must be
            ' kept by hand.
            Dim results() As Object = Me.Invoke("GPS__Keys__Update_Device", New Object() {sCode, DID, New_DID})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GPS__Keys__Update_DeviceAsync(ByVal sCode As String, ByVal DID As String, ByVal New_DID As String)
            Me.GPS__Keys__Update_DeviceAsync(sCode, DID, New_DID, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy delegate setup, here for GPS__Keys__Update_Device.
        ''' </summary>
        Public Overloads Sub GPS__Keys__Update_DeviceAsync(ByVal sCode As String, ByVal DID As String, ByVal New_DID As String, ByVal userState As Object)
            If (Me.GPS__Keys__Update_DeviceOperationCompleted Is Nothing) Then
                Me.GPS__Keys__Update_DeviceOperationCompleted = AddressOf Me.OnGPS__Keys__Update_DeviceOperationCompleted
            End If
            Me.InvokeAsync("GPS__Keys__Update_Device", New Object() {sCode, DID, New_DID}, Me.GPS__Keys__Update_DeviceOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Wraps the finished call's results, error, cancel flag and userState for
        ''' GPS__Keys__Update_DeviceCompleted.
        ''' </summary>
        Private Sub OnGPS__Keys__Update_DeviceOperationCompleted(ByVal arg As Object)
            If (Not (Me.GPS__Keys__Update_DeviceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GPS__Keys__Update_DeviceCompleted(Me, New GPS__Keys__Update_DeviceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends the zip-code payload as base64 and returns a Boolean, matching the pattern of the
        ''' GPS key insert except for the result type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/ZipCodes__Insert", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZipCodes__Insert(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' The raw bytes go in as they are. The serializer base64-encodes them under the bData
            ' element.
            Dim results() As Object = Me.Invoke("ZipCodes__Insert", New Object() {sCode, bData})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ZipCodes__InsertAsync(ByVal sCode As String, ByVal bData() As Byte)
            Me.ZipCodes__InsertAsync(sCode, bData, Nothing)
        End Sub

        ''' <summary>
        ''' Creates the ZipCodes__Insert callback on first use and starts the call.
        ''' </summary>
        Public Overloads Sub ZipCodes__InsertAsync(ByVal sCode As String, ByVal bData() As Byte, ByVal userState As Object)
            If (Me.ZipCodes__InsertOperationCompleted Is Nothing) Then
                Me.ZipCodes__InsertOperationCompleted = AddressOf Me.OnZipCodes__InsertOperationCompleted
            End If
            Me.InvokeAsync("ZipCodes__Insert", New Object() {sCode, bData}, Me.ZipCodes__InsertOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises ZipCodes__InsertCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnZipCodes__InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZipCodes__InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZipCodes__InsertCompleted(Me, New ZipCodes__InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The reply element is decoded from base64 into a Byte array because of the return-type
        ''' attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/ZipCodes__Load", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZipCodes__Load(ByVal sCode As String, ByVal lID As Long) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' lID is sent as an XML long.
            Dim results() As Object = Me.Invoke("ZipCodes__Load", New Object() {sCode, lID})
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ZipCodes__LoadAsync(ByVal sCode As String, ByVal lID As Long)
            Me.ZipCodes__LoadAsync(sCode, lID, Nothing)
        End Sub

        ''' <summary>
        ''' Same lazy delegate setup, here for ZipCodes__Load.
        ''' </summary>
        Public Overloads Sub ZipCodes__LoadAsync(ByVal sCode As String, ByVal lID As Long, ByVal userState As Object)
            If (Me.ZipCodes__LoadOperationCompleted Is Nothing) Then
                Me.ZipCodes__LoadOperationCompleted = AddressOf Me.OnZipCodes__LoadOperationCompleted
            End If
            Me.InvokeAsync("ZipCodes__Load", New Object() {sCode, lID}, Me.ZipCodes__LoadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises ZipCodes__LoadCompleted with the decoded result array.
        ''' </summary>
        Private Sub OnZipCodes__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZipCodes__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZipCodes__LoadCompleted(Me, New ZipCodes__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike ZipCodes__Load, this selects the record by the sZip string instead of a numeric
        ''' ID. The result is still returned as base64-decoded bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/ZipCodes__Load_Single", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZipCodes__Load_Single(ByVal sCode As String, ByVal sZip As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' sZip is sent as a string, so leading zeros and any formatting are kept exactly as
            ' given.
            Dim results() As Object = Me.Invoke("ZipCodes__Load_Single", New Object() {sCode, sZip})
            Return CType(results(0),Byte())
        End Function

        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ZipCodes__Load_SingleAsync(ByVal sCode As String, ByVal sZip As String)
            Me.ZipCodes__Load_SingleAsync(sCode, sZip, Nothing)
        End Sub

        ''' <summary>
        ''' Creates the ZipCodes__Load_Single callback once per instance, then starts the call.
        ''' </summary>
        Public Overloads Sub ZipCodes__Load_SingleAsync(ByVal sCode As String, ByVal sZip As String, ByVal userState As Object)
            If (Me.ZipCodes__Load_SingleOperationCompleted Is Nothing) Then
                Me.ZipCodes__Load_SingleOperationCompleted = AddressOf Me.OnZipCodes__Load_SingleOperationCompleted
            End If
            Me.InvokeAsync("ZipCodes__Load_Single", New Object() {sCode, sZip}, Me.ZipCodes__Load_SingleOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises ZipCodes__Load_SingleCompleted only when it has subscribers.
        ''' </summary>
        Private Sub OnZipCodes__Load_SingleOperationCompleted(ByVal arg As Object)
            If (Not (Me.ZipCodes__Load_SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZipCodes__Load_SingleCompleted(Me, New ZipCodes__Load_SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends an updated zip-code payload as base64 and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pulsar/actions/ZipCodes__Update", RequestNamespace:="http://wser.telsania.com/pulsar/actions/", ResponseNamespace:="http://wser.telsania.com/pulsar/actions/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZipCodes__Update(ByVal sCode As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal bData() As Byte) As Boolean
            ' Arguments go in declaration order, and bData is base64-encoded during serialization.
            Dim results() As Object = Me.Invoke("ZipCodes__Update", New Object() {sCode, bData})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState to the overload that takes one, matching every other
        ''' operation's short async form.
        ''' </summary>
        Public Overloads Sub ZipCodes__UpdateAsync(ByVal sCode As String, ByVal bData() As Byte)
            Me.ZipCodes__UpdateAsync(sCode, bData, Nothing)
        End Sub

    End Class

End Namespace
