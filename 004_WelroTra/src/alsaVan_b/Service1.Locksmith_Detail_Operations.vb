' Exposes a set of remote SOAP operations as methods on the client class, and gives each one a
' blocking form and an event-based asynchronous form. The blocking form packs its arguments into
' an object array in declared order and hands them to the base class Invoke. It then unpacks the
' reply array, where index 0 is the return value and, for the Load methods taking sBox ByRef,
' index 1 is the value written back into the caller's variable. The asynchronous form lazily
' creates one completion callback per operation, keeps it in a field and passes it to InvokeAsync.
' When the reply arrives, that callback wraps the base class result in an operation-specific event
' args object and raises the matching Completed event. Callback fields and Completed events are
' shared by all calls on one instance, so concurrent calls of the same operation are told apart
' only by their userState.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_b
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/LON__Add_New_Skillset", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__Add_New_Skillset(ByVal sCode As String, ByVal sBox As String) As String
            ' Invoke looks the operation up by this name string, so the string must stay equal to
            ' the method's own name. The array must list the arguments in parameter order, because
            ' the base class writes them positionally into the wrapped request element, whose
            ' child names come from the parameter names. Renaming a parameter therefore changes
            ' the XML sent. The call blocks the current thread until a reply or failure, and a
            ' server fault surfaces as an exception rather than as a return value.
            Dim results() As Object = Me.Invoke("LON__Add_New_Skillset", New Object() {sCode, sBox})
            ' Index 0 of the reply array holds the return element. If the server sends no value,
            ' that slot is Nothing and CType passes Nothing through, so callers must allow for a
            ' null string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String)
            ' Convenience overload that passes Nothing as userState, so in the Completed event
            ' every call started this way carries the same state and cannot be told apart from the
            ' others by it.
            Me.LON__Add_New_SkillsetAsync(sCode, sBox, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub LON__Add_New_SkillsetAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and kept in the field, so
            ' every later call of this operation reuses the same callback instead of allocating a
            ' new one.
            If (Me.LON__Add_New_SkillsetOperationCompleted Is Nothing) Then
                Me.LON__Add_New_SkillsetOperationCompleted = AddressOf Me.OnLON__Add_New_SkillsetOperationCompleted
            End If
            ' Returns at once while the request runs in the background. The callback is later run
            ' through the synchronization context that was current when this line ran, so in a UI
            ' application the Completed event fires on the UI thread. The base class rejects a
            ' non-Nothing userState that is already in use by another call still pending on this
            ' instance.
            Me.InvokeAsync("LON__Add_New_Skillset", New Object() {sCode, sBox}, Me.LON__Add_New_SkillsetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Serves as the completion callback handed to InvokeAsync. arg is typed as Object only
        ''' because of the callback delegate's signature.
        ''' </summary>
        Private Sub OnLON__Add_New_SkillsetOperationCompleted(ByVal arg As Object)
            ' Reading the event's backing field tests whether any handler is subscribed. With no
            ' handler, the reply, including any error it carries, is dropped without building
            ' event args.
            If (Not (Me.LON__Add_New_SkillsetCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, which is why this
                ' narrowing cast is expected to hold.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same reply array the blocking form reads, so index 0 is the
                ' returned string. Error carries a fault or transport exception and Cancelled
                ' reports a cancelled call, so handlers should check both before using the result.
                RaiseEvent LON__Add_New_SkillsetCompleted(Me, New LON__Add_New_SkillsetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Billing__Pull_Calls", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Billing__Pull_Calls(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String) As String
            ' sDate and eDate are sent as plain strings with no parsing or checking here. Their
            ' format is whatever the caller passes, and the server receives that exact text.
            Dim results() As Object = Me.Invoke("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate})
            ' The reply is read exactly as in the other string operations, and a missing value
            ' stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String)
            ' Forwards with Nothing as state, the same as every other call started through this
            ' overload.
            Me.Billing__Pull_CallsAsync(sCode, sBox, sDate, eDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Billing__Pull_CallsAsync(ByVal sCode As String, ByVal sBox As String, ByVal sDate As String, ByVal eDate As String, ByVal userState As Object)
            ' Each operation keeps its own callback field, so the first Billing call initialises
            ' this one independently of the fields belonging to the other operations.
            If (Me.Billing__Pull_CallsOperationCompleted Is Nothing) Then
                Me.Billing__Pull_CallsOperationCompleted = AddressOf Me.OnBilling__Pull_CallsOperationCompleted
            End If
            ' The four strings go into the array in the same order as the blocking form, so both
            ' forms produce the same request body.
            Me.InvokeAsync("Billing__Pull_Calls", New Object() {sCode, sBox, sDate, eDate}, Me.Billing__Pull_CallsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handlers added after the call started but before it finished still receive this event,
        ''' because the subscriber check happens at completion rather than at start.
        ''' </summary>
        Private Sub OnBilling__Pull_CallsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Billing__Pull_CallsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the base class values unchanged. No conversion of the
                ' string result happens here, and that is left to the args object.
                RaiseEvent Billing__Pull_CallsCompleted(Me, New Billing__Pull_CallsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Report__Today", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Today(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String) As String
            ' o is a Date rather than a string, so the serializer writes it as an XML date-time
            ' value. Its Kind (local, UTC or unspecified) decides whether an offset or a Z suffix
            ' is written, which can shift the day or time the server reads.
            Dim results() As Object = Me.Invoke("Report__Today", New Object() {sCode, o, sLocs})
            ' The report comes back as one string, unchanged by the client; any structure inside
            ' it is for the caller to parse.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String)
            ' Passes Nothing as state, like the other short overloads.
            Me.Report__TodayAsync(sCode, o, sLocs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report__TodayAsync(ByVal sCode As String, ByVal o As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The callback field for Report__Today is filled in lazily on the first asynchronous
            ' call, which makes the initialisation a one-time step per instance.
            If (Me.Report__TodayOperationCompleted Is Nothing) Then
                Me.Report__TodayOperationCompleted = AddressOf Me.OnReport__TodayOperationCompleted
            End If
            ' The Date in the array is serialized the same way as in the blocking form, so both
            ' forms send identical values for the same o.
            Me.InvokeAsync("Report__Today", New Object() {sCode, o, sLocs}, Me.Report__TodayOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport__TodayOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the finished report is discarded here.
            If (Not (Me.Report__TodayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The caller's userState comes back unchanged in the args, so it can be used to
                ' match the report to the request that asked for it.
                RaiseEvent Report__TodayCompleted(Me, New Report__TodayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Check_Login_AlsaVan", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check_Login_AlsaVan(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String) As String
            ' The three strings are sent as separate elements in the order user, password, code.
            ' The outcome comes back as text rather than a flag, so callers compare the returned
            ' string.
            Dim results() As Object = Me.Invoke("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode})
            ' If the server sends no element, the result is Nothing rather than an empty string,
            ' so callers comparing the text should allow for both.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String)
            ' Passes Nothing as state; when several logins run at once through this overload,
            ' their Completed events share identical state.
            Me.Check_Login_AlsaVanAsync(sUser, sPass, sCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Check_Login_AlsaVanAsync(ByVal sUser As String, ByVal sPass As String, ByVal sCode As String, ByVal userState As Object)
            ' This is the same lazy setup as the other operations, but it works on this
            ' operation's own field.
            If (Me.Check_Login_AlsaVanOperationCompleted Is Nothing) Then
                Me.Check_Login_AlsaVanOperationCompleted = AddressOf Me.OnCheck_Login_AlsaVanOperationCompleted
            End If
            ' The credentials go into the array in the same order as in the blocking call.
            Me.InvokeAsync("Check_Login_AlsaVan", New Object() {sUser, sPass, sCode}, Me.Check_Login_AlsaVanOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheck_Login_AlsaVanOperationCompleted(ByVal arg As Object)
            ' No subscriber means the login answer is never delivered to any code.
            If (Not (Me.Check_Login_AlsaVanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set instead of a usable result when the request fails, so a failed call
                ' cannot be read as an answer.
                RaiseEvent Check_Login_AlsaVanCompleted(Me, New Check_Login_AlsaVanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/TNL__Send_Email", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TNL__Send_Email(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String) As Boolean
            ' The five strings are sent in the order code, target, subject, body, from. Swapping
            ' two of them at a call site still compiles, because all five are strings.
            Dim results() As Object = Me.Invoke("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom})
            ' Unlike the string operations, the reply is converted to Boolean. With Option Strict
            ' Off, a Nothing result converts to False, so a missing value cannot be told apart
            ' from an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String)
            ' Forwards with Nothing as state.
            Me.TNL__Send_EmailAsync(sCode, sTarget, sSubject, sBody, sFrom, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TNL__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal userState As Object)
            If (Me.TNL__Send_EmailOperationCompleted Is Nothing) Then
                Me.TNL__Send_EmailOperationCompleted = AddressOf Me.OnTNL__Send_EmailOperationCompleted
            End If
            ' Arguments are packed in the same five-slot order as the blocking form.
            Me.InvokeAsync("TNL__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom}, Me.TNL__Send_EmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnTNL__Send_EmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.TNL__Send_EmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Index 0 of Results holds the Boolean reply as an Object, boxed rather than
                ' converted.
                RaiseEvent TNL__Send_EmailCompleted(Me, New TNL__Send_EmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/Spammer__Send_Email", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Spammer__Send_Email(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String) As Boolean
            ' Takes the same five arguments in the same order as TNL__Send_Email but posts to a
            ' different SOAP action. The server therefore treats it as a separate operation, even
            ' though the client code has the same shape.
            Dim results() As Object = Me.Invoke("Spammer__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom})
            ' The same Boolean conversion applies, so a missing reply also becomes False here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Spammer__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String)
            ' Forwards with Nothing as state.
            Me.Spammer__Send_EmailAsync(sCode, sTarget, sSubject, sBody, sFrom, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Spammer__Send_EmailAsync(ByVal sCode As String, ByVal sTarget As String, ByVal sSubject As String, ByVal sBody As String, ByVal sFrom As String, ByVal userState As Object)
            If (Me.Spammer__Send_EmailOperationCompleted Is Nothing) Then
                Me.Spammer__Send_EmailOperationCompleted = AddressOf Me.OnSpammer__Send_EmailOperationCompleted
            End If
            ' Uses its own callback field, so completions of this operation never raise the
            ' TNL__Send_Email event.
            Me.InvokeAsync("Spammer__Send_Email", New Object() {sCode, sTarget, sSubject, sBody, sFrom}, Me.Spammer__Send_EmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSpammer__Send_EmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.Spammer__Send_EmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results reach the handler through the typed args without any conversion
                ' to Boolean.
                RaiseEvent Spammer__Send_EmailCompleted(Me, New Spammer__Send_EmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Loc_Add", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Loc_Add(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is sent as input and then replaced by the server's value, because it is
            ' declared ByRef and the reply carries it as an extra element. Loc_Id is a Single, so
            ' whole-number ids above 16777216 lose precision before sending: 16777217 is sent as
            ' 16777216.
            Dim results() As Object = Me.Invoke("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 of the reply is the returned sBox. It is assigned before the return value is
            ' read, so the caller's variable changes even if the cast on the next line throws. If
            ' the server omits the element, the variable becomes Nothing.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' In the asynchronous form sBox is ByVal, so the caller's variable is never updated.
            ' The server's new sBox is reachable only as index 1 of the Results array in the
            ' Completed args.
            Me.lsd__Load_Loc_AddAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Loc_AddAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Loc_AddOperationCompleted Is Nothing) Then
                Me.lsd__Load_Loc_AddOperationCompleted = AddressOf Me.Onlsd__Load_Loc_AddOperationCompleted
            End If
            ' The request body matches the blocking form's, including the sBox value sent as
            ' input.
            Me.InvokeAsync("lsd__Load_Loc_Add", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Loc_AddOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Loc_AddOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Loc_AddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results here holds two entries, the returned string at index 0 and the updated
                ' sBox at index 1.
                RaiseEvent lsd__Load_Loc_AddCompleted(Me, New lsd__Load_Loc_AddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Lock_Gen", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Gen(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' Save operations take sBox ByVal and read only index 0 of the reply, so sBox travels
            ' to the server only and nothing is written back.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as state.
            Me.lsd__Save_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Save_Lock_GenOperationCompleted
            End If
            ' Loc_Id is boxed as a Single in the array, so the same precision limit as in the
            ' blocking form applies.
            Me.InvokeAsync("lsd__Save_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_GenOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only the single returned string is carried in Results for this save operation.
                RaiseEvent lsd__Save_Lock_GenCompleted(Me, New lsd__Save_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Lock_Serv", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Lock_Serv(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' This has the same shape as lsd__Save_Lock_Gen, but the SOAP action differs, and that
            ' action alone decides which server operation runs.
            Dim results() As Object = Me.Invoke("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as state.
            Me.lsd__Save_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Save_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Save_Lock_ServOperationCompleted
            End If
            ' Starts the request and returns at once; the result arrives only through the
            ' Completed event.
            Me.InvokeAsync("lsd__Save_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If no handler is subscribed, the save's outcome and any error are dropped.
                RaiseEvent lsd__Save_Lock_ServCompleted(Me, New lsd__Save_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Lock_Gen", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Gen(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' This is a Load operation, so sBox is round-tripped: the caller's value goes out and
            ' the server's value comes back into the same variable.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id})
            ' The write-back happens even when the server returns Nothing for that element, so the
            ' caller's previous sBox value is lost.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Only the ByVal form exists asynchronously, so the updated sBox has to be read from
            ' the Completed args.
            Me.lsd__Load_Lock_GenAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_GenAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_GenOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_GenOperationCompleted = AddressOf Me.Onlsd__Load_Lock_GenOperationCompleted
            End If
            ' The sBox sent here is the caller's current value, passed only as input.
            Me.InvokeAsync("lsd__Load_Lock_Gen", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_GenOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Lock_GenOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_GenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Index 1 of Results holds the server's sBox for this load.
                RaiseEvent lsd__Load_Lock_GenCompleted(Me, New lsd__Load_Lock_GenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Lock_Serv", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Lock_Serv(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is round-tripped the same way as in the other Load operations, against its own
            ' server operation.
            Dim results() As Object = Me.Invoke("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 of the reply is copied back into the caller's sBox before the result string
            ' is returned.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as state.
            Me.lsd__Load_Lock_ServAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Lock_ServAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Lock_ServOperationCompleted Is Nothing) Then
                Me.lsd__Load_Lock_ServOperationCompleted = AddressOf Me.Onlsd__Load_Lock_ServOperationCompleted
            End If
            ' Reuses the callback field, which was set at most once per instance.
            Me.InvokeAsync("lsd__Load_Lock_Serv", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Lock_ServOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Lock_ServOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Lock_ServCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers find the returned string at index 0 of Results and the new sBox at
                ' index 1.
                RaiseEvent lsd__Load_Lock_ServCompleted(Me, New lsd__Load_Lock_ServCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Oth_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth_Billing(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' This sends the caller's sBox to the server without reading anything back into it.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as state.
            Me.lsd__Save_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Save_Oth_BillingOperationCompleted
            End If
            ' Starts the save without blocking the caller.
            Me.InvokeAsync("lsd__Save_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The caller's userState is handed back unchanged for matching the reply to its
                ' request.
                RaiseEvent lsd__Save_Oth_BillingCompleted(Me, New lsd__Save_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Oth_Billing", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Billing(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' This is the load counterpart of lsd__Save_Oth_Billing; it sends sBox, then
            ' overwrites it with the server's reply.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id})
            ' Index 1 is read first, so a reply with too few elements throws here before the
            ' caller's sBox is changed.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as state.
            Me.lsd__Load_Oth_BillingAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_BillingAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Load_Oth_BillingOperationCompleted Is Nothing) Then
                Me.lsd__Load_Oth_BillingOperationCompleted = AddressOf Me.Onlsd__Load_Oth_BillingOperationCompleted
            End If
            ' The asynchronous form sends the same three values as the blocking one.
            Me.InvokeAsync("lsd__Load_Oth_Billing", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Load_Oth_BillingOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Load_Oth_BillingOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Load_Oth_BillingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The updated sBox reaches handlers only through the Results array, at index 1.
                RaiseEvent lsd__Load_Oth_BillingCompleted(Me, New lsd__Load_Oth_BillingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Save_Oth__Disp", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Save_Oth__Disp(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox, sCode and Loc_Id go out in that order, and only the returned string is read
            ' back.
            Dim results() As Object = Me.Invoke("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Forwards with Nothing as state.
            Me.lsd__Save_Oth__DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub lsd__Save_Oth__DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single, ByVal userState As Object)
            If (Me.lsd__Save_Oth__DispOperationCompleted Is Nothing) Then
                Me.lsd__Save_Oth__DispOperationCompleted = AddressOf Me.Onlsd__Save_Oth__DispOperationCompleted
            End If
            ' The SOAP action name string must match the one in this method's attribute, or Invoke
            ' will fail to find the operation.
            Me.InvokeAsync("lsd__Save_Oth__Disp", New Object() {sBox, sCode, Loc_Id}, Me.lsd__Save_Oth__DispOperationCompleted, userState)
        End Sub
        
        Private Sub Onlsd__Save_Oth__DispOperationCompleted(ByVal arg As Object)
            If (Not (Me.lsd__Save_Oth__DispCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If a handler is subscribed, it receives the save's result string together with
                ' any error that occurred.
                RaiseEvent lsd__Save_Oth__DispCompleted(Me, New lsd__Save_Oth__DispCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wser.telsania.com/pserv/lsd__Load_Oth_Disp", RequestNamespace:="http://wser.telsania.com/pserv/", ResponseNamespace:="http://wser.telsania.com/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lsd__Load_Oth_Disp(ByRef sBox As String, ByVal sCode As String, ByVal Loc_Id As Single) As String
            ' sBox is sent and then replaced by index 1 of the reply, like the other Load
            ' operations.
            Dim results() As Object = Me.Invoke("lsd__Load_Oth_Disp", New Object() {sBox, sCode, Loc_Id})
            ' A server that omits the element leaves the caller's sBox set to Nothing.
            sBox = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub lsd__Load_Oth_DispAsync(ByVal sBox As String, ByVal sCode As String, ByVal Loc_Id As Single)
            ' Passes Nothing as userState to the overload that takes a state argument, so calls
            ' started here cannot be told apart by their state.
            Me.lsd__Load_Oth_DispAsync(sBox, sCode, Loc_Id, Nothing)
        End Sub
        
    End Class
    
End Namespace
