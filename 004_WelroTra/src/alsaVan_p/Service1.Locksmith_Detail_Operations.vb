' Wraps a set of remote SOAP operations so that callers can use them as ordinary methods:
' skillsets, call billing, daily reports, login checks, email sending, and saving and loading
' location and lock details. Each operation comes as three pieces that share one cached callback
' field and one completion event. The blocking function sends the request and waits for the reply.
' A pair of Async overloads starts the same request without waiting. A private handler turns the
' finished call into the operation's Completed event. The Load operations also return an updated
' sBox, through the ByRef argument in the blocking form and through the event's results in the
' asynchronous form.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON__Add_New_Skillset", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__Add_New_Skillset(ByVal sCode As String, ByVal sBox As String) As String
            ' Invoke finds the operation by the name string, so that string must match this
            ' method's name exactly. The object array is read by position and must follow the
            ' parameter order. Under the wrapped literal style each parameter becomes an XML
            ' element named after the parameter, so renaming sCode or sBox changes the request the
            ' server receives.
            Dim results() As Object = Me.Invoke("LON__Add_New_Skillset", New Object() {sCode, sBox})
            ' results(0) holds the response's return value. If the reply carries no value, CType
            ' turns Nothing into a Nothing String rather than throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String)
            ' Supplies Nothing as the userState, so handlers of the completed event cannot tell
            ' calls apart by state; use the longer overload when several calls run at once.
            Me.LON__Add_New_SkillsetAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' Creates the callback delegate only on the first asynchronous call and caches it in
            ' the field, so later calls reuse one delegate instead of allocating a new one each
            ' time.
            If (Me.LON__Add_New_SkillsetOperationCompleted Is Nothing) Then
                Me.LON__Add_New_SkillsetOperationCompleted = AddressOf Me.OnLON__Add_New_SkillsetOperationCompleted
            End If
            ' Returns as soon as the request is queued. Same array order as the blocking call. The
            ' cached callback runs when the reply, a fault or a cancellation arrives, and
            ' userState comes back unchanged in the event arguments.
            Me.InvokeAsync("LON__Add_New_Skillset", New Object() {sCode, sBox}, Me.LON__Add_New_SkillsetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passed to InvokeAsync as the completion callback. InvokeAsync uses the event-based
        ''' asynchronous pattern, so this normally runs on the synchronization context captured when
        ''' the call started, such as the UI thread in a forms application.
        ''' </summary>
        Private Sub OnLON__Add_New_SkillsetOperationCompleted(ByVal arg As Object)
            ' With no subscribers the event args are never built and the reply is dropped, so a
            ' caller that subscribes after the call completes never sees the result.
            If (Not (Me.LON__Add_New_SkillsetCompletedEvent) Is Nothing) Then
                ' The object handed to the callback is the framework's InvokeCompletedEventArgs,
                ' which carries the raw results array together with any exception and the
                ' cancelled flag.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and Results are passed on as they are. A handler should check
                ' Error and Cancelled before reading the result, because the results array is
                ' empty or missing when the call failed.
                RaiseEvent LON__Add_New_SkillsetCompleted(Me, New LON__Add_New_SkillsetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Billing__Pull_Calls", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__Pull_Calls(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String) As String
            ' sDate and eDate are plain strings sent without parsing or validation, so the caller
            ' must already format them the way the remote operation expects. The array order
            ' sCode, sBox, sDate, eDate must match the parameter list.
            Dim results() As Object = Me.Invoke("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate})
            ' Only the first result element is read, because the operation returns a single
            ' string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String)
            ' Chains to the userState overload with Nothing, as the other short Async overloads
            ' do.
            Me.Billing__Pull_CallsAsync(sCode, sBox, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String, ByVal userState As Object)
            ' Same lazy, one-time creation of the shared callback as for the other operations.
            If (Me.Billing__Pull_CallsOperationCompleted Is Nothing) Then
                Me.Billing__Pull_CallsOperationCompleted = AddressOf Me.OnBilling__Pull_CallsOperationCompleted
            End If
            ' The four arguments go into the request in the same order as in the blocking form.
            Me.InvokeAsync("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate}, Me.Billing__Pull_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the finished billing call into Billing__Pull_CallsCompleted for any
        ''' subscribers.
        ''' </summary>
        Private Sub OnBilling__Pull_CallsOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing until someone subscribes, which is why this
            ' check works.
            If (Not (Me.Billing__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each operation raises its own args type, so handlers for different operations
                ' never receive one another's results.
                RaiseEvent Billing__Pull_CallsCompleted(Me, New Billing__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Today", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Today(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String) As String
            ' o is a Date, which the XML serializer writes as an XML dateTime, including its time
            ' part and Kind. A local time and a UTC value for the same moment can therefore reach
            ' the server as different text.
            Dim results() As Object = Me.Invoke("Report__Today", New Object() {sCode, o, sLocs})
            ' The string result is returned as received; any structure inside it is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String)
            ' Chains to the userState overload with Nothing.
            Me.Report__TodayAsync(sCode, o, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String, ByVal userState As Object)
            ' Caches the Report__Today completion delegate on first use.
            If (Me.Report__TodayOperationCompleted Is Nothing) Then
                Me.Report__TodayOperationCompleted = AddressOf Me.OnReport__TodayOperationCompleted
            End If
            ' The Date argument sits in the middle of the array, matching its position in the
            ' signature.
            Me.InvokeAsync("Report__Today", New Object() {sCode, o, sLocs}, Me.Report__TodayOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Report__Today; it follows the same subscriber check and cast as
        ''' the other handlers.
        ''' </summary>
        Private Sub OnReport__TodayOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__TodayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results in Report__TodayCompletedEventArgs for typed access by
                ' subscribers.
                RaiseEvent Report__TodayCompleted(Me, New Report__TodayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Check_Login_AlsaVan", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check_Login_AlsaVan(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String) As String
            ' sUser, sPass and sCode travel as three child elements of the request body in this
            ' order. The meaning of the returned string is defined by the server and is not
            ' interpreted here.
            Dim results() As Object = Me.Invoke("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode})
            ' The result is returned unchanged; a Nothing reply comes back as Nothing, not as an
            ' empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String)
            ' Chains to the userState overload with Nothing.
            Me.Check_Login_AlsaVanAsync(sUser, sPass, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String, ByVal userState As Object)
            ' Caches the login completion delegate the first time an asynchronous login is
            ' started.
            If (Me.Check_Login_AlsaVanOperationCompleted Is Nothing) Then
                Me.Check_Login_AlsaVanOperationCompleted = AddressOf Me.OnCheck_Login_AlsaVanOperationCompleted
            End If
            ' Same three arguments and order as the blocking login call.
            Me.InvokeAsync("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode}, Me.Check_Login_AlsaVanOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Check_Login_AlsaVanCompleted when a subscriber exists and otherwise discards the
        ''' reply.
        ''' </summary>
        Private Sub OnCheck_Login_AlsaVanOperationCompleted(ByVal arg As Object)
            If (Not (Me.Check_Login_AlsaVanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the login result, error, cancellation flag and userState in one
                ' object.
                RaiseEvent Check_Login_AlsaVanCompleted(Me, New Check_Login_AlsaVanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/TNL__Send_Email", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TNL__Send_Email(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String) As Boolean
            ' Five string arguments are sent in the order code, target, subject, body, from;
            ' swapping two of them in the array would swap their meaning on the server.
            Dim results() As Object = Me.Invoke("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom})
            ' The reply is converted to Boolean. A missing value converts to False, so False alone
            ' does not tell a refusal from an empty response.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String)
            ' Chains to the userState overload with Nothing.
            Me.TNL__Send_EmailAsync(sCode, sTarget, sSubject, sBody, sFrom, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal userState As Object)
            ' Caches the TNL__Send_Email completion delegate on first use.
            If (Me.TNL__Send_EmailOperationCompleted Is Nothing) Then
                Me.TNL__Send_EmailOperationCompleted = AddressOf Me.OnTNL__Send_EmailOperationCompleted
            End If
            ' Starts the send without blocking; the Boolean outcome arrives later in the completed
            ' event's results.
            Me.InvokeAsync("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom}, Me.TNL__Send_EmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler that turns the finished send into TNL__Send_EmailCompleted.
        ''' </summary>
        Private Sub OnTNL__Send_EmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.TNL__Send_EmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result stays inside the args object's results until a subscriber
                ' reads it.
                RaiseEvent TNL__Send_EmailCompleted(Me, New TNL__Send_EmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Spammer__Send_Email", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Spammer__Send_Email(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String) As Boolean
            ' Same five-argument layout as TNL__Send_Email but aimed at a different remote
            ' operation, chosen only by the name string.
            Dim results() As Object = Me.Invoke("Spammer__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom})
            ' Boolean conversion as above: a missing value becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Spammer__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String)
            ' Chains to the userState overload with Nothing.
            Me.Spammer__Send_EmailAsync(sCode, sTarget, sSubject, sBody, sFrom, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Spammer__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal userState As Object)
            ' Caches this operation's completion delegate separately from TNL__Send_Email's, so
            ' the two never share a callback.
            If (Me.Spammer__Send_EmailOperationCompleted Is Nothing) Then
                Me.Spammer__Send_EmailOperationCompleted = AddressOf Me.OnSpammer__Send_EmailOperationCompleted
            End If
            ' Non-blocking form of the same send.
            Me.InvokeAsync("Spammer__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom}, Me.Spammer__Send_EmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Spammer__Send_EmailCompleted when there are subscribers.
        ''' </summary>
        Private Sub OnSpammer__Send_EmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.Spammer__Send_EmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results through in the operation's own args type.
                RaiseEvent Spammer__Send_EmailCompleted(Me, New Spammer__Send_EmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Loc_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_Add(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is sent as input and the server also returns a new value for it. Loc_Id is a
            ' Single, which holds whole numbers exactly only up to 16,777,216; 16,777,217 would be
            ' sent as 16,777,216.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            ' results(1) carries the returned sBox. Assigning it updates the caller's variable
            ' through ByRef, so the value the caller passed in is overwritten.
            sBox = CType(results(1),String)
            ' results(0) is the operation's own return value, separate from the returned sBox.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' In the asynchronous form sBox is ByVal, so the caller's variable is never updated;
            ' the returned value has to be read from the completed event's results.
            Me.lsd__Load_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Load_Loc_Add completion delegate on first use.
            If (Me.lsd__Load_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Load_Loc_AddOperationCompleted
            End If
            ' Sends sBox, sCode and Loc_Id in the same order as the blocking call.
            Me.InvokeAsync("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_AddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for lsd__Load_Loc_Add.
        ''' </summary>
        Private Sub Onlsd__Load_Loc_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object receives the whole results array, which includes both the return
                ' value and the returned sBox.
                RaiseEvent lsd__Load_Loc_AddCompleted(Me, New lsd__Load_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Lock_Gen", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Gen(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Unlike the Load operations, this Save takes sBox ByVal and reads only results(0), so
            ' no updated sBox comes back to the caller.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing.
            Me.lsd__Save_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Save_Lock_Gen completion delegate on first use.
            If (Me.lsd__Save_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Save_Lock_GenOperationCompleted
            End If
            ' Same argument order as the blocking save.
            Me.InvokeAsync("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_GenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises lsd__Save_Lock_GenCompleted for subscribers.
        ''' </summary>
        Private Sub Onlsd__Save_Lock_GenOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the results, error, cancelled flag and userState in the typed args.
                RaiseEvent lsd__Save_Lock_GenCompleted(Me, New lsd__Save_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Lock_Serv", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Serv(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save counterpart for the Serv data: sBox goes in, and only the string return value
            ' comes back.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing.
            Me.lsd__Save_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Save_Lock_Serv completion delegate on first use.
            If (Me.lsd__Save_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Save_Lock_ServOperationCompleted
            End If
            ' Non-blocking form of the save, with the same argument order.
            Me.InvokeAsync("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_ServOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for lsd__Save_Lock_Serv.
        ''' </summary>
        Private Sub Onlsd__Save_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in lsd__Save_Lock_ServCompletedEventArgs.
                RaiseEvent lsd__Save_Lock_ServCompleted(Me, New lsd__Save_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Lock_Gen", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Gen(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Load counterpart of lsd__Save_Lock_Gen. It sends the same three values, and sBox
            ' comes back replaced by the server's value.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            ' Overwrites the caller's sBox with the second result element.
            sBox = CType(results(1),String)
            ' Returns the operation's return value from the first element.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing; sBox is ByVal in this form.
            Me.lsd__Load_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Load_Lock_Gen completion delegate on first use.
            If (Me.lsd__Load_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Load_Lock_GenOperationCompleted
            End If
            ' Starts the load without blocking; the returned sBox is available only through the
            ' event's results.
            Me.InvokeAsync("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_GenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for lsd__Load_Lock_Gen.
        ''' </summary>
        Private Sub Onlsd__Load_Lock_GenOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the full results array, including the returned sBox, to the typed args.
                RaiseEvent lsd__Load_Lock_GenCompleted(Me, New lsd__Load_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Lock_Serv", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Load counterpart of lsd__Save_Lock_Serv, using the same ByRef round trip of sBox.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            ' Second result element holds the returned sBox.
            sBox = CType(results(1),String)
            ' First result element holds the return value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing.
            Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Load_Lock_Serv completion delegate on first use.
            If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
            End If
            ' Non-blocking load with sBox passed ByVal.
            Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for lsd__Load_Lock_Serv.
        ''' </summary>
        Private Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completed event with the raw results.
                RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Oth_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save operation for the Oth_Billing data; only the string return value is read back.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing.
            Me.lsd__Save_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Save_Oth_Billing completion delegate on first use.
            If (Me.lsd__Save_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Save_Oth_BillingOperationCompleted
            End If
            ' Same argument order as the blocking save.
            Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for lsd__Save_Oth_Billing.
        ''' </summary>
        Private Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in lsd__Save_Oth_BillingCompletedEventArgs.
                RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Oth_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Load counterpart of lsd__Save_Oth_Billing; sBox is sent and replaced by the server's
            ' value.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' Copies the returned sBox into the caller's variable.
            sBox = CType(results(1),String)
            ' Returns the operation's own result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing.
            Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Load_Oth_Billing completion delegate on first use.
            If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
            End If
            ' Non-blocking load; the returned sBox arrives only in the event's results.
            Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for lsd__Load_Oth_Billing.
        ''' </summary>
        Private Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the results array, including the returned sBox, to subscribers.
                RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Oth__Disp", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' This operation's name has a double underscore before Disp while its load counterpart
            ' has a single one, and the string must match the method name exactly for Invoke to
            ' find it.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id})
            ' Only the string return value is read; sBox is not returned.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing.
            Me.lsd__Save_Oth__DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            ' Caches the lsd__Save_Oth__Disp completion delegate on first use.
            If (Me.lsd__Save_Oth__DispOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__DispOperationCompleted = AddressOf Me.Onlsd__Save_Oth__DispOperationCompleted
            End If
            ' Same name string and argument order as the blocking save.
            Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for lsd__Save_Oth__Disp.
        ''' </summary>
        Private Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completed event for subscribers.
                RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Oth_Disp", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Load counterpart for the Disp data, using the single-underscore operation name; sBox
            ' makes the same ByRef round trip as in the other Load methods.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
            ' Overwrites the caller's sBox with the returned value.
            sBox = CType(results(1),String)
            ' Returns the first result element as the operation's result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Chains to the userState overload with Nothing; as in the other asynchronous loads,
            ' sBox is ByVal and is not updated in place.
            Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
    End Class
    
End Namespace
