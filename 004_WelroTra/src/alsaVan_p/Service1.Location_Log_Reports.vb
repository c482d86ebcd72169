Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Only the request is sent here; the outcome, including the server's Er, arrives later
        ''' through the completed event.
        ''' </summary>
        Public Overloads Sub call_Error_Manager__Save_NotesAsync(ByVal Er As String, ByVal sCode As String, ByVal sBox As String, ByVal iRef As String, ByVal userState As Object)
            ' The userState given here reaches the completed event unchanged, and the same object
            ' is the key that the base class's CancelAsync takes, so keeping a reference to it is
            ' how one pending call of this operation can be cancelled later.
            If (Me.call_Error_Manager__Save_NotesOperationCompleted Is Nothing) Then
                ' The delegate is created on the first async call and reused by every later call
                ' of this operation on the same proxy.
                Me.call_Error_Manager__Save_NotesOperationCompleted = AddressOf Me.Oncall_Error_Manager__Save_NotesOperationCompleted
            End If
            ' A userState still held by a pending call on this proxy cannot be passed again; give
            ' each overlapping call its own object. The completion delegate runs on the context
            ' captured when the call started, so a call started on the UI thread completes on the
            ' UI thread.
            Me.InvokeAsync("call_Error_Manager__Save_Notes", New Object() {Er, sCode, sBox, iRef}, Me.call_Error_Manager__Save_NotesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this method once when a call started by
        ''' call_Error_Manager__Save_NotesAsync ends, whether it succeeded, failed or was cancelled,
        ''' and passes the args it built for that call as arg.
        ''' </summary>
        Private Sub Oncall_Error_Manager__Save_NotesOperationCompleted(ByVal arg As Object)
            ' With no handler attached to the completed event, the result is discarded without
            ' notice, and so is any error or cancellation.
            If (Not (Me.call_Error_Manager__Save_NotesCompletedEvent) Is Nothing) Then
                ' The callback signature takes Object, so arg must be cast back before Results,
                ' Error, Cancelled and UserState can be read and copied into this operation's own
                ' event args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed through unchanged, so a handler must
                ' check Error and Cancelled before it reads the results.
                RaiseEvent call_Error_Manager__Save_NotesCompleted(Me, New call_Error_Manager__Save_NotesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request element names, their order and the
        ''' namespace all come from this attribute and from the method's parameter names and order.
        ''' Renaming or reordering a parameter changes the XML the server receives. The action
        ''' string must match the server's operation name exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Parts_Per_Tech_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Per_Tech_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Invoke matches values to parameters by position, not by name, so this array must
            ' list them exactly in signature order. Er is sent as well as returned because it is
            ' an in/out parameter.
            Dim results() As Object = Me.Invoke("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' Invoke puts the return value at index 0, then each ByRef parameter in declaration
            ' order, so results(1) is the Er the server sent back. If Invoke throws, this line
            ' never runs and the caller's Er keeps its old value.
            Er = CType(results(1),String)
            ' Worked case: if the server replies with report text R and Er text E, Invoke yields
            ' {R, E}, so the caller's Er becomes E and R is returned. A Nothing slot converts to
            ' Nothing, so callers should allow for a Nothing report.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Its only work is to forward to the six-argument overload with Nothing as userState, so a
        ''' call started here also cannot be singled out later by CancelAsync.
        ''' </summary>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' With Nothing as userState, the handler has no token to tell overlapping calls of
            ' this operation apart.
            Me.Report__Parts_Per_Tech_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns without waiting for the server. The report and the server's Er come back only
        ''' through Report__Parts_Per_Tech_LoadCompleted, and the caller's own variables are never
        ''' touched afterwards.
        ''' </summary>
        Public Overloads Sub Report__Parts_Per_Tech_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Parts_Per_Tech_LoadOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this proxy instance, so results of this operation
                ' are raised on this instance's event and never on another proxy's.
                Me.Report__Parts_Per_Tech_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Per_Tech_LoadOperationCompleted
            End If
            ' Er is passed by value here, so it only goes to the server. The Er the server returns
            ' comes back in the completed event's results and never updates the caller's variable.
            Me.InvokeAsync("Report__Parts_Per_Tech_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Parts_Per_Tech_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished Report__Parts_Per_Tech_LoadAsync call. It does no work of
        ''' its own beyond copying four values from the base class's args into the operation's event
        ''' args.
        ''' </summary>
        Private Sub OnReport__Parts_Per_Tech_LoadOperationCompleted(ByVal arg As Object)
            ' VB keeps an event's handler list in a hidden field named after the event plus Event.
            ' That field is Nothing while no handler is attached, so this test skips building args
            ' that nobody would read.
            If (Not (Me.Report__Parts_Per_Tech_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed on, so a handler finds the report at index 0 and
                ' the returned Er at index 1, the same layout the synchronous
                ' Report__Parts_Per_Tech_Load reads.
                RaiseEvent Report__Parts_Per_Tech_LoadCompleted(Me, New Report__Parts_Per_Tech_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With the wrapped style the request has one wrapper element named after the operation,
        ''' holding Er, sCode, sDate, eDate and sLocs as child elements in signature order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Parts_Totals_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Parts_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' XmlSerializer writes each Date as an xs:dateTime, and the value's Kind decides
            ' whether a time-zone offset is written. The same clock time can therefore reach the
            ' server differently when it is built as local, UTC or unspecified.
            Dim results() As Object = Me.Invoke("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' Er is overwritten on every call that returns normally, even when the server sends
            ' back the text the caller already had.
            Er = CType(results(1),String)
            ' The totals come back as one string. This method only converts the object at index 0,
            ' so any structure inside it is left for the caller to parse.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' A five-argument shortcut: sLocs and both dates pass unchanged to the full overload
        ''' below, which adds Nothing as userState.
        ''' </summary>
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Parts_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub
        
        Public Overloads Sub Report__Parts_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Same lazy delegate setup as the other operations. Each operation keeps its own
            ' delegate and event, so a handler on one never sees another's results.
            If (Me.Report__Parts_Totals_LoadOperationCompleted Is Nothing) Then
                ' The delegate points at this instance's
                ' OnReport__Parts_Totals_LoadOperationCompleted, which is the only route by which
                ' the result of this operation reaches callers.
                Me.Report__Parts_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Parts_Totals_LoadOperationCompleted
            End If
            ' The values are copied into a new array when the call starts, so changing the
            ' caller's variables afterwards does not alter the request already in flight.
            Me.InvokeAsync("Report__Parts_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Parts_Totals_LoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If a handler throws, the exception propagates out of RaiseEvent on the thread that runs
        ''' this callback, not in the method that started the call, which has long since returned.
        ''' </summary>
        Private Sub OnReport__Parts_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Parts_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Parts_Totals_LoadCompleted(Me, New Report__Parts_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and the Invoke name both read Logs__Location. The Invoke name must also
        ''' equal this method's own name, because Invoke uses that name to find the method's SOAP
        ''' settings on the proxy type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Logs__Location", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location(ByVal sCode As String, ByVal loc As String) As String
            ' This operation has no Er out parameter, so the returned string and any exception
            ' from Invoke are the only results the caller gets.
            Dim results() As Object = Me.Invoke("Logs__Location", New Object() {sCode, loc})
            ' CType of a Nothing object to String yields Nothing, so a caller should test the
            ' reply before calling string members on it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' A shortcut overload that forwards sCode and loc unchanged with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String)
            Me.Logs__LocationAsync(sCode, loc, Nothing)
        End Sub
        
        ''' <summary>
        ''' With no ByRef parameter in this operation, the Results array its completed event carries
        ''' holds only the string reply.
        ''' </summary>
        Public Overloads Sub Logs__LocationAsync(ByVal sCode As String, ByVal loc As String, ByVal userState As Object)
            If (Me.Logs__LocationOperationCompleted Is Nothing) Then
                Me.Logs__LocationOperationCompleted = AddressOf Me.OnLogs__LocationOperationCompleted
            End If
            ' sCode and loc are the whole request body. Their order here must stay sCode then loc
            ' to match the element order the method signature defines.
            Me.InvokeAsync("Logs__Location", New Object() {sCode, loc}, Me.Logs__LocationOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogs__LocationOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__LocationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is passed on as the same object the caller supplied, so a handler can
                ' compare it by reference to find which call finished.
                RaiseEvent Logs__LocationCompleted(Me, New Logs__LocationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a Boolean rather than a string. The four strings go out as sCode, sData, sLoc
        ''' and sPer, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Logs__Location_Shutdown_Insert", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown_Insert(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String) As Boolean
            ' Strings in this array are written as element text, so any markup inside sData is
            ' escaped by the serializer rather than nested into the request.
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer})
            ' The Boolean is the server's reply. A SOAP fault or transport failure throws from
            ' Invoke instead of producing False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' A shortcut that forwards the four strings with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String)
            Me.Logs__Location_Shutdown_InsertAsync(sCode, sData, sLoc, sPer, Nothing)
        End Sub
        
        Public Overloads Sub Logs__Location_Shutdown_InsertAsync(ByVal sCode As String, ByVal sData As String, ByVal sLoc As String, ByVal sPer As String, ByVal userState As Object)
            ' The completed event for this insert carries the Boolean reply in its results. If
            ' nothing subscribes, the caller never learns whether the insert succeeded.
            If (Me.Logs__Location_Shutdown_InsertOperationCompleted Is Nothing) Then
                ' Each operation has its own delegate field. Pointing this one at another
                ' operation's handler would raise that operation's completed event with this
                ' insert's results.
                Me.Logs__Location_Shutdown_InsertOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown_InsertOperationCompleted
            End If
            ' Returns at once; whether the insert succeeded is known only when the completed event
            ' fires.
            Me.InvokeAsync("Logs__Location_Shutdown_Insert", New Object() {sCode, sData, sLoc, sPer}, Me.Logs__Location_Shutdown_InsertOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogs__Location_Shutdown_InsertOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__Location_Shutdown_InsertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' At Results index 0 the handler receives the Boolean boxed as an Object and must
                ' unbox it itself. A call that failed with a SOAP fault arrives with Error set,
                ' not with False.
                RaiseEvent Logs__Location_Shutdown_InsertCompleted(Me, New Logs__Location_Shutdown_InsertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The smallest request in the class: the wrapper element holds only sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Logs__Location_Shutdown__Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logs__Location_Shutdown__Load(ByVal sCode As String) As String
            ' Invoke blocks the calling thread until the reply arrives or the proxy's Timeout
            ' elapses. On a timeout it throws, and nothing is returned.
            Dim results() As Object = Me.Invoke("Logs__Location_Shutdown__Load", New Object() {sCode})
            ' The load's data comes back as one string at index 0; nothing here parses it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String)
            ' Forwards with Nothing as userState. Calls made through this overload cannot be told
            ' apart in the completed handler.
            Me.Logs__Location_Shutdown__LoadAsync(sCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes sCode and userState only, so the request sent has the same one-element body as the
        ''' synchronous load.
        ''' </summary>
        Public Overloads Sub Logs__Location_Shutdown__LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.Logs__Location_Shutdown__LoadOperationCompleted Is Nothing) Then
                Me.Logs__Location_Shutdown__LoadOperationCompleted = AddressOf Me.OnLogs__Location_Shutdown__LoadOperationCompleted
            End If
            ' Because a new array is built for each call, two overlapping loads with different
            ' sCode values each send their own value.
            Me.InvokeAsync("Logs__Location_Shutdown__Load", New Object() {sCode}, Me.Logs__Location_Shutdown__LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogs__Location_Shutdown__LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Logs__Location_Shutdown__LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Logs__Location_Shutdown__LoadCompleted(Me, New Logs__Location_Shutdown__LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Carries seven request values in exactly this order: Er, sCode, the two dates, sLocs,
        ''' sAcc and Acc_NA.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Royalty_Totals_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Royalty_Totals_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String) As String
            ' All seven values are sent, including Er. On return only results(0) and results(1)
            ' are read, matching the one ByRef parameter.
            Dim results() As Object = Me.Invoke("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA})
            ' Er is read from index 1, as in the other report loads. The trailing values are
            ' request-only, and none of them comes back.
            Er = CType(results(1),String)
            ' The royalty totals come back as the single string at index 0.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' A shortcut overload that forwards all seven values with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String)
            Me.Report__Royalty_Totals_LoadAsync(Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er goes in by value, so the Er the server returns can be found only in the completed
        ''' event's Results at index 1.
        ''' </summary>
        Public Overloads Sub Report__Royalty_Totals_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sAcc As String, ByVal Acc_NA As String, ByVal userState As Object)
            If (Me.Report__Royalty_Totals_LoadOperationCompleted Is Nothing) Then
                Me.Report__Royalty_Totals_LoadOperationCompleted = AddressOf Me.OnReport__Royalty_Totals_LoadOperationCompleted
            End If
            ' These seven values must keep the synchronous method's order, because the same
            ' operation name maps them to the same element positions.
            Me.InvokeAsync("Report__Royalty_Totals_Load", New Object() {Er, sCode, sDate, eDate, sLocs, sAcc, Acc_NA}, Me.Report__Royalty_Totals_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Royalty_Totals_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Royalty_Totals_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Royalty_Totals_LoadCompleted(Me, New Report__Royalty_Totals_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mixes types: strings and dates first, then iWhich as an Integer and Checked as a
        ''' Boolean, which the serializer writes as xs:int and xs:boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__SubArea_Volume", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Volume(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean) As String
            ' Integer and Boolean values go out as typed XML values in this order. Because
            ' matching is by position, swapping iWhich and Checked here would put the wrong value
            ' in each element.
            Dim results() As Object = Me.Invoke("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked})
            ' Only index 0 is read, because this operation has no ByRef parameter.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all seven values and adds Nothing as userState.
        ''' </summary>
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean)
            Me.Report__SubArea_VolumeAsync(sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked, Nothing)
        End Sub
        
        Public Overloads Sub Report__SubArea_VolumeAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal sStatus As String, ByVal iWhich As Integer, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_VolumeOperationCompleted Is Nothing) Then
                Me.Report__SubArea_VolumeOperationCompleted = AddressOf Me.OnReport__SubArea_VolumeOperationCompleted
            End If
            ' iWhich and Checked are boxed into the array. Their place at the end must match the
            ' synchronous method's order.
            Me.InvokeAsync("Report__SubArea_Volume", New Object() {sCode, sDate, eDate, sLocs, sStatus, iWhich, Checked}, Me.Report__SubArea_VolumeOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SubArea_VolumeOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SubArea_VolumeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SubArea_VolumeCompleted(Me, New Report__SubArea_VolumeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Starts with the same values as Report__SubArea_Volume but drops sStatus and iWhich, so
        ''' Checked is the last element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__SubArea_Status", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__SubArea_Status(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean) As String
            ' Checked is boxed into the array and written as an xs:boolean element after sLocs.
            Dim results() As Object = Me.Invoke("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' A shortcut that forwards the five values with Nothing as userState.
        ''' </summary>
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean)
            Me.Report__SubArea_StatusAsync(sCode, sDate, eDate, sLocs, Checked, Nothing)
        End Sub
        
        Public Overloads Sub Report__SubArea_StatusAsync(ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal Checked As Boolean, ByVal userState As Object)
            If (Me.Report__SubArea_StatusOperationCompleted Is Nothing) Then
                Me.Report__SubArea_StatusOperationCompleted = AddressOf Me.OnReport__SubArea_StatusOperationCompleted
            End If
            ' Returns without waiting; the status report arrives through
            ' Report__SubArea_StatusCompleted.
            Me.InvokeAsync("Report__SubArea_Status", New Object() {sCode, sDate, eDate, sLocs, Checked}, Me.Report__SubArea_StatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__SubArea_StatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__SubArea_StatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__SubArea_StatusCompleted(Me, New Report__SubArea_StatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Tech_Completed_Calls_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' This and Report__Tech_Completed_Calls_Load_II take identical parameters but are
            ' separate server operations. Each action string and each name passed to Invoke must
            ' stay matched to its own method.
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' The Er from the server replaces the caller's Er only after Invoke has returned
            ' normally.
            Er = CType(results(1),String)
            ' The report text is returned from index 0 without being parsed.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_LoadAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Er is sent, but because it is ByVal here, the Er the server returns can be reached only
        ''' through the completed event.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_LoadAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_LoadOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_LoadOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_LoadOperationCompleted
            End If
            ' Uses the operation name without the _II suffix. Pairing this name with the _II
            ' delegate would report these results on the wrong event.
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_LoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Completed_Calls_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Completed_Calls_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_LoadCompleted(Me, New Report__Tech_Completed_Calls_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A twin of Report__Tech_Completed_Calls_Load. Only the SOAP action, the wrapper element
        ''' name and the Invoke name differ, each ending in _II.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Tech_Completed_Calls_Load_II", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Completed_Calls_Load_II(ByRef Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            Dim results() As Object = Me.Invoke("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate})
            ' The same index rule applies here: Er is at 1 and the report is at 0.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            Me.Report__Tech_Completed_Calls_Load_IIAsync(Er, Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the _II delegate and event, which are separate from those of the operation without
        ''' _II, so handlers of one never receive the other's reply.
        ''' </summary>
        Public Overloads Sub Report__Tech_Completed_Calls_Load_IIAsync(ByVal Er As String, ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal userState As Object)
            If (Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted Is Nothing) Then
                Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted = AddressOf Me.OnReport__Tech_Completed_Calls_Load_IIOperationCompleted
            End If
            Me.InvokeAsync("Report__Tech_Completed_Calls_Load_II", New Object() {Er, Tech_ID, sCode, sDate, eDate}, Me.Report__Tech_Completed_Calls_Load_IIOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Completed_Calls_Load_IIOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Completed_Calls_Load_IICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Completed_Calls_Load_IICompleted(Me, New Report__Tech_Completed_Calls_Load_IICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Tech_Update_Completed_Calls", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Tech_Update_Completed_Calls(ByRef Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String) As Boolean
            ' ID goes out as a Long and P as an Integer, in signature order. The Boolean reply is
            ' at index 0 and Er at index 1, as with the string-returning calls.
            Dim results() As Object = Me.Invoke("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue})
            Er = CType(results(1),String)
            ' Er is already overwritten before this return, so the caller's Er reflects the
            ' server's value whether the Boolean is True or False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so calls made through this overload cannot be
        ''' cancelled one by one.
        ''' </summary>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String)
            Me.Report__Tech_Update_Completed_CallsAsync(Er, sCode, ID, P, sValue, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both the Boolean reply and the server's Er arrive only through
        ''' Report__Tech_Update_Completed_CallsCompleted, at Results indexes 0 and 1.
        ''' </summary>
        Public Overloads Sub Report__Tech_Update_Completed_CallsAsync(ByVal Er As String, ByVal sCode As String, ByVal ID As Long, ByVal P As Integer, ByVal sValue As String, ByVal userState As Object)
            If (Me.Report__Tech_Update_Completed_CallsOperationCompleted Is Nothing) Then
                Me.Report__Tech_Update_Completed_CallsOperationCompleted = AddressOf Me.OnReport__Tech_Update_Completed_CallsOperationCompleted
            End If
            ' ID and P are boxed into the array in signature order, between sCode and sValue.
            Me.InvokeAsync("Report__Tech_Update_Completed_Calls", New Object() {Er, sCode, ID, P, sValue}, Me.Report__Tech_Update_Completed_CallsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__Tech_Update_Completed_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Tech_Update_Completed_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report__Tech_Update_Completed_CallsCompleted(Me, New Report__Tech_Update_Completed_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends five strings, in order: sCode, Tech_ID, sChanges, Change_Type and Change_To.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LOG__Payroll_Changes", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LOG__Payroll_Changes(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String) As String
            ' No out parameter; the single returned string is all the server sends back.
            Dim results() As Object = Me.Invoke("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To})
            ' The server's string reply comes back from index 0 unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards the five strings with Nothing as userState.
        ''' </summary>
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String)
            Me.LOG__Payroll_ChangesAsync(sCode, Tech_ID, sChanges, Change_Type, Change_To, Nothing)
        End Sub
        
        Public Overloads Sub LOG__Payroll_ChangesAsync(ByVal sCode As String, ByVal Tech_ID As String, ByVal sChanges As String, ByVal Change_Type As String, ByVal Change_To As String, ByVal userState As Object)
            If (Me.LOG__Payroll_ChangesOperationCompleted Is Nothing) Then
                Me.LOG__Payroll_ChangesOperationCompleted = AddressOf Me.OnLOG__Payroll_ChangesOperationCompleted
            End If
            ' Each async call builds a new five-element array in the same order as the synchronous
            ' call.
            Me.InvokeAsync("LOG__Payroll_Changes", New Object() {sCode, Tech_ID, sChanges, Change_Type, Change_To}, Me.LOG__Payroll_ChangesOperationCompleted, userState)
        End Sub
        
        Private Sub OnLOG__Payroll_ChangesOperationCompleted(ByVal arg As Object)
            If (Not (Me.LOG__Payroll_ChangesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the raw Results, so a handler reads the string reply at
                ' index 0, just as the synchronous method does.
                RaiseEvent LOG__Payroll_ChangesCompleted(Me, New LOG__Payroll_ChangesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Log_Payroll_Changes_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Log_Payroll_Changes_Load(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date) As String
            ' Tech_ID comes before sCode here, unlike the report calls that take Er. Callers must
            ' follow this signature, not the other methods' order.
            Dim results() As Object = Me.Invoke("Report__Log_Payroll_Changes_Load", New Object() {Tech_ID, sCode, sDate, eDate})
            ' The log report is the single string at index 0, and this method does not read any
            ' other index.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Report__Log_Payroll_Changes_LoadAsync(ByVal Tech_ID As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date)
            ' Forwards with Nothing as userState, like the other short async overloads.
            Me.Report__Log_Payroll_Changes_LoadAsync(Tech_ID, sCode, sDate, eDate, Nothing)
        End Sub
        
    End Class
    
End Namespace
