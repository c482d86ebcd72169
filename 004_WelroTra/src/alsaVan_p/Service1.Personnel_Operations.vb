' Calls a SOAP service for a report over a date range, personnel creation, account lookups and
' updates, login and user-name checks, and skill-set loads and saves. Most operations come as a
' set of four members: a blocking function that passes its arguments in declared order to Invoke
' and casts the first result element, two Async overloads that start the same call through
' InvokeAsync, and a private handler that the library calls on completion. The handler repackages
' the library's completion arguments into an operation-specific event. The Async overloads create
' their completion callback fields on first use and reuse them afterwards.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace alsaVan_p
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion handler for the call-type breakdown report. InvokeAsync hands it the
        ''' library's InvokeCompletedEventArgs typed as Object, so the cast below is needed before
        ''' any of its properties can be read.
        ''' </summary>
        Private Sub OnReport__Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing when no handler is attached. In
            ' that case nothing is raised, and the outcome of the call, including any error, is
            ' dropped without notice.
            If (Not (Me.Report__Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, so a subscriber
                ' has to check Error and Cancelled itself before relying on the returned value.
                RaiseEvent Report__Call_Type_Breakdown_LoadCompleted(Me, New Report__Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The wrapped, literal binding sends the arguments as child elements of one wrapper
        ''' element named after the operation, in the request namespace. The name string passed to
        ''' Invoke below must equal this method's name, or the library cannot find the matching
        ''' metadata.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/Report__Admin_Call_Type_Breakdown_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report__Admin_Call_Type_Breakdown_Load(ByRef Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String) As String
            ' Er travels both ways. Invoke returns the return value first and then ByRef values in
            ' declaration order, so results(0) holds the report string and results(1) holds the
            ' updated Er.
            Dim results() As Object = Me.Invoke("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs})
            ' The caller's Er is overwritten on every successful call, even with Nothing. Under
            ' Option Strict Off the CType is checked only at run time, so a non-string value fails
            ' here with a cast exception.
            Er = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the admin report with no user state, so the completed event reports UserState as
        ''' Nothing.
        ''' </summary>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String)
            Me.Report__Admin_Call_Type_Breakdown_LoadAsync(Er, sCode, sDate, eDate, sLocs, Nothing)
        End Sub

        ''' <summary>
        ''' Er is ByVal on the asynchronous path, so the value the service sends back never reaches
        ''' the caller's variable. It travels only in the results array given to the completed event
        ''' args.
        ''' </summary>
        Public Overloads Sub Report__Admin_Call_Type_Breakdown_LoadAsync(ByVal Er As String, ByVal sCode As String, ByVal sDate As Date, ByVal eDate As Date, ByVal sLocs As String, ByVal userState As Object)
            ' The first call stores a delegate to the private handler. Later calls on the same
            ' instance reuse it instead of creating a new one.
            If (Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted Is Nothing) Then
                Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted = AddressOf Me.OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted
            End If
            ' Returns immediately and the outcome arrives later through the handler below. The
            ' library posts that handler through the synchronization context captured when the
            ' call started, such as a form's UI thread.
            Me.InvokeAsync("Report__Admin_Call_Type_Breakdown_Load", New Object() {Er, sCode, sDate, eDate, sLocs}, Me.Report__Admin_Call_Type_Breakdown_LoadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs after an admin report call finishes, whether it succeeded, failed or was cancelled.
        ''' All three outcomes share this one path.
        ''' </summary>
        Private Sub OnReport__Admin_Call_Type_Breakdown_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report__Admin_Call_Type_Breakdown_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the event args from the raw results array. Neither the report string nor
                ' Er is cast here.
                RaiseEvent Report__Admin_Call_Type_Breakdown_LoadCompleted(Me, New Report__Admin_Call_Type_Breakdown_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' No ByRef parameters, so the reply carries one value and only index 0 of the results
        ''' array is read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_per__New_Personnel", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__New_Personnel(ByVal sCode As String, ByVal sBox As String) As String
            ' sCode and sBox go out in this order as elements named after the parameters. Renaming
            ' a parameter renames the XML element the service receives.
            Dim results() As Object = Me.Invoke("LON_per__New_Personnel", New Object() {sCode, sBox})
            ' A nil or absent string in the reply converts to Nothing rather than raising, so
            ' callers must allow a Nothing result.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String)
            ' Delegates to the three-argument overload with Nothing as the state.
            Me.LON_per__New_PersonnelAsync(sCode, sBox, Nothing)
        End Sub

        Public Overloads Sub LON_per__New_PersonnelAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.LON_per__New_PersonnelOperationCompleted Is Nothing) Then
                Me.LON_per__New_PersonnelOperationCompleted = AddressOf Me.OnLON_per__New_PersonnelOperationCompleted
            End If
            ' Sends the same two strings in the same order as the blocking call, so both paths
            ' produce one wire format.
            Me.InvokeAsync("LON_per__New_Personnel", New Object() {sCode, sBox}, Me.LON_per__New_PersonnelOperationCompleted, userState)
        End Sub

        Private Sub OnLON_per__New_PersonnelOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__New_PersonnelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__New_PersonnelCompleted(Me, New LON_per__New_PersonnelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the same sCode and sBox pair as the personnel creation call, so only the operation
        ''' name separates the two requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_per_Load_Acc_Info", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per_Load_Acc_Info(ByVal sCode As String, ByVal sBox As String) As String
            Dim results() As Object = Me.Invoke("LON_per_Load_Acc_Info", New Object() {sCode, sBox})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String)
            Me.LON_per_Load_Acc_InfoAsync(sCode, sBox, Nothing)
        End Sub

        Public Overloads Sub LON_per_Load_Acc_InfoAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            ' The callback field is filled once. If it were cleared to Nothing, the next call
            ' would simply recreate it.
            If (Me.LON_per_Load_Acc_InfoOperationCompleted Is Nothing) Then
                Me.LON_per_Load_Acc_InfoOperationCompleted = AddressOf Me.OnLON_per_Load_Acc_InfoOperationCompleted
            End If
            Me.InvokeAsync("LON_per_Load_Acc_Info", New Object() {sCode, sBox}, Me.LON_per_Load_Acc_InfoOperationCompleted, userState)
        End Sub

        Private Sub OnLON_per_Load_Acc_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per_Load_Acc_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The UserState given to the async overload comes back here untouched. This lets a
                ' caller match overlapping account-info lookups to their replies.
                RaiseEvent LON_per_Load_Acc_InfoCompleted(Me, New LON_per_Load_Acc_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends a user name and a password along with the code argument. The returned string is
        ''' passed back as is, and nothing here decides whether the login succeeded.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_per__Check_Login", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Check_Login(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String) As String
            ' Argument order is sCode, sUser, sPass. Since all three are strings, swapping two
            ' still compiles but sends the values under the wrong element names.
            Dim results() As Object = Me.Invoke("LON_per__Check_Login", New Object() {sCode, sUser, sPass})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String)
            Me.LON_per__Check_LoginAsync(sCode, sUser, sPass, Nothing)
        End Sub

        ''' <summary>
        ''' Unlike the blocking call, a fault returned by the service does not throw here. It
        ''' appears in the Error property of the completed event args.
        ''' </summary>
        Public Overloads Sub LON_per__Check_LoginAsync(ByVal sCode As String, ByVal sUser As String, ByVal sPass As String, ByVal userState As Object)
            If (Me.LON_per__Check_LoginOperationCompleted Is Nothing) Then
                Me.LON_per__Check_LoginOperationCompleted = AddressOf Me.OnLON_per__Check_LoginOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Check_Login", New Object() {sCode, sUser, sPass}, Me.LON_per__Check_LoginOperationCompleted, userState)
        End Sub

        Private Sub OnLON_per__Check_LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Check_LoginCompleted(Me, New LON_per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Six string arguments go in the fixed order sCode, sBox, sID, sDev, sName, sPhone. The
        ''' blocking call and the async overload must keep that order identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per_Acc_Info_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per_Acc_Info_Update(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String) As String
            Dim results() As Object = Me.Invoke("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone})
            ' The reply is a single string, and any status it carries is left for the caller to
            ' read.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String)
            Me.per_Acc_Info_UpdateAsync(sCode, sBox, sID, sDev, sName, sPhone, Nothing)
        End Sub

        Public Overloads Sub per_Acc_Info_UpdateAsync(ByVal sCode As String, ByVal sBox As String, ByVal sID As String, ByVal sDev As String, ByVal sName As String, ByVal sPhone As String, ByVal userState As Object)
            If (Me.per_Acc_Info_UpdateOperationCompleted Is Nothing) Then
                Me.per_Acc_Info_UpdateOperationCompleted = AddressOf Me.Onper_Acc_Info_UpdateOperationCompleted
            End If
            ' The userState argument is what lets a caller tell replies apart when several updates
            ' are outstanding on the same instance.
            Me.InvokeAsync("per_Acc_Info_Update", New Object() {sCode, sBox, sID, sDev, sName, sPhone}, Me.per_Acc_Info_UpdateOperationCompleted, userState)
        End Sub

        Private Sub Onper_Acc_Info_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.per_Acc_Info_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per_Acc_Info_UpdateCompleted(Me, New per_Acc_Info_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only sCode and sBox, not separate user and password arguments like the other login
        ''' call, so the two login operations are not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per__Check_Login", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_Login(ByVal sCode As String, ByVal sBox As String) As String
            Dim results() As Object = Me.Invoke("per__Check_Login", New Object() {sCode, sBox})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String)
            Me.per__Check_LoginAsync(sCode, sBox, Nothing)
        End Sub

        Public Overloads Sub per__Check_LoginAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_LoginOperationCompleted Is Nothing) Then
                Me.per__Check_LoginOperationCompleted = AddressOf Me.Onper__Check_LoginOperationCompleted
            End If
            Me.InvokeAsync("per__Check_Login", New Object() {sCode, sBox}, Me.per__Check_LoginOperationCompleted, userState)
        End Sub

        Private Sub Onper__Check_LoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Check_LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent per__Check_LoginCompleted(Me, New per__Check_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The only operation here with a Boolean result, so index 0 is cast to Boolean rather than
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/per__Check_UserName", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function per__Check_UserName(ByVal sCode As String, ByVal sBox As String) As Boolean
            Dim results() As Object = Me.Invoke("per__Check_UserName", New Object() {sCode, sBox})
            ' VB converts a Nothing element to False, so a nil reply reads as a negative answer
            ' instead of failing.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String)
            Me.per__Check_UserNameAsync(sCode, sBox, Nothing)
        End Sub

        Public Overloads Sub per__Check_UserNameAsync(ByVal sCode As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.per__Check_UserNameOperationCompleted Is Nothing) Then
                Me.per__Check_UserNameOperationCompleted = AddressOf Me.Onper__Check_UserNameOperationCompleted
            End If
            Me.InvokeAsync("per__Check_UserName", New Object() {sCode, sBox}, Me.per__Check_UserNameOperationCompleted, userState)
        End Sub

        Private Sub Onper__Check_UserNameOperationCompleted(ByVal arg As Object)
            If (Not (Me.per__Check_UserNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is handed over untyped, and the Boolean is not converted in
                ' this handler.
                RaiseEvent per__Check_UserNameCompleted(Me, New per__Check_UserNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only sCode, so the request carries a single child element and the Object array has
        ''' one entry.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_per__Skill_Set_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Load(ByVal sCode As String) As String
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Load", New Object() {sCode})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String)
            ' Passes Nothing as the state, so the completed event cannot identify which of several
            ' overlapping loads it answers.
            Me.LON_per__Skill_Set_LoadAsync(sCode, Nothing)
        End Sub

        Public Overloads Sub LON_per__Skill_Set_LoadAsync(ByVal sCode As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Skill_Set_Load", New Object() {sCode}, Me.LON_per__Skill_Set_LoadOperationCompleted, userState)
        End Sub

        Private Sub OnLON_per__Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_LoadCompleted(Me, New LON_per__Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The identifier is spelled sId here and sID in the update call. The spelling becomes a
        ''' case-sensitive XML element name, so its casing must match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_per__Skill_Set_Check_Boxes_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Check_Boxes_Load(ByVal sCode As String, ByVal sId As String) As String
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String)
            Me.LON_per__Skill_Set_Check_Boxes_LoadAsync(sCode, sId, Nothing)
        End Sub

        Public Overloads Sub LON_per__Skill_Set_Check_Boxes_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Skill_Set_Check_Boxes_Load", New Object() {sCode, sId}, Me.LON_per__Skill_Set_Check_Boxes_LoadOperationCompleted, userState)
        End Sub

        Private Sub OnLON_per__Skill_Set_Check_Boxes_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Check_Boxes_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Check_Boxes_LoadCompleted(Me, New LON_per__Skill_Set_Check_Boxes_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This call and the Subs_Subs load below send the same sCode and sCat pair, so only the
        ''' operation name distinguishes the two requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_per__Skill_Set_Subs_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            Me.LON_per__Skill_Set_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub

        Public Overloads Sub LON_per__Skill_Set_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_LoadOperationCompleted, userState)
        End Sub

        Private Sub OnLON_per__Skill_Set_Subs_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Callback fields and events are separate per operation, so handlers for this call are not
        ''' notified when the sub-load above completes, even if both run at once.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_per__Skill_Set_Subs_Subs_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_per__Skill_Set_Subs_Subs_Load(ByVal sCode As String, ByVal sCat As String) As String
            Dim results() As Object = Me.Invoke("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String)
            Me.LON_per__Skill_Set_Subs_Subs_LoadAsync(sCode, sCat, Nothing)
        End Sub

        Public Overloads Sub LON_per__Skill_Set_Subs_Subs_LoadAsync(ByVal sCode As String, ByVal sCat As String, ByVal userState As Object)
            If (Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted Is Nothing) Then
                Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted = AddressOf Me.OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON_per__Skill_Set_Subs_Subs_Load", New Object() {sCode, sCat}, Me.LON_per__Skill_Set_Subs_Subs_LoadOperationCompleted, userState)
        End Sub

        Private Sub OnLON_per__Skill_Set_Subs_Subs_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_per__Skill_Set_Subs_Subs_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_per__Skill_Set_Subs_Subs_LoadCompleted(Me, New LON_per__Skill_Set_Subs_Subs_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' sSet is passed through as an uninterpreted string, so any format inside it is shared
        ''' only between the caller and the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON_Skillsets_Update", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON_Skillsets_Update(ByVal sCode As String, ByVal sID As String, ByVal sSet As String) As String
            Dim results() As Object = Me.Invoke("LON_Skillsets_Update", New Object() {sCode, sID, sSet})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String)
            Me.LON_Skillsets_UpdateAsync(sCode, sID, sSet, Nothing)
        End Sub

        Public Overloads Sub LON_Skillsets_UpdateAsync(ByVal sCode As String, ByVal sID As String, ByVal sSet As String, ByVal userState As Object)
            If (Me.LON_Skillsets_UpdateOperationCompleted Is Nothing) Then
                Me.LON_Skillsets_UpdateOperationCompleted = AddressOf Me.OnLON_Skillsets_UpdateOperationCompleted
            End If
            ' Each started call leads to exactly one completion callback, and therefore at most
            ' one raised event.
            Me.InvokeAsync("LON_Skillsets_Update", New Object() {sCode, sID, sSet}, Me.LON_Skillsets_UpdateOperationCompleted, userState)
        End Sub

        Private Sub OnLON_Skillsets_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON_Skillsets_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON_Skillsets_UpdateCompleted(Me, New LON_Skillsets_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Has the same argument shape as the check-box load, sCode then sId, but targets a
        ''' different operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON__PER_Pull_Skill_Set_Load", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Pull_Skill_Set_Load(ByVal sCode As String, ByVal sId As String) As String
            Dim results() As Object = Me.Invoke("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String)
            Me.LON__PER_Pull_Skill_Set_LoadAsync(sCode, sId, Nothing)
        End Sub

        Public Overloads Sub LON__PER_Pull_Skill_Set_LoadAsync(ByVal sCode As String, ByVal sId As String, ByVal userState As Object)
            If (Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted Is Nothing) Then
                Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted = AddressOf Me.OnLON__PER_Pull_Skill_Set_LoadOperationCompleted
            End If
            Me.InvokeAsync("LON__PER_Pull_Skill_Set_Load", New Object() {sCode, sId}, Me.LON__PER_Pull_Skill_Set_LoadOperationCompleted, userState)
        End Sub

        Private Sub OnLON__PER_Pull_Skill_Set_LoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Pull_Skill_Set_LoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON__PER_Pull_Skill_Set_LoadCompleted(Me, New LON__PER_Pull_Skill_Set_LoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' sBox comes last here, unlike the personnel and account calls, where it directly follows
        ''' sCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/pserv/LON__PER_Skill_Set_Save", RequestNamespace:="http://services.example/pserv/", ResponseNamespace:="http://services.example/pserv/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LON__PER_Skill_Set_Save(ByVal sCode As String, ByVal sId As String, ByVal sBox As String) As String
            Dim results() As Object = Me.Invoke("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String)
            Me.LON__PER_Skill_Set_SaveAsync(sCode, sId, sBox, Nothing)
        End Sub

        Public Overloads Sub LON__PER_Skill_Set_SaveAsync(ByVal sCode As String, ByVal sId As String, ByVal sBox As String, ByVal userState As Object)
            If (Me.LON__PER_Skill_Set_SaveOperationCompleted Is Nothing) Then
                Me.LON__PER_Skill_Set_SaveOperationCompleted = AddressOf Me.OnLON__PER_Skill_Set_SaveOperationCompleted
            End If
            ' Reuses the lazily created callback, and the request array mirrors the blocking
            ' call's argument order.
            Me.InvokeAsync("LON__PER_Skill_Set_Save", New Object() {sCode, sId, sBox}, Me.LON__PER_Skill_Set_SaveOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Like the other handlers, it forwards the library's Error without inspecting it, so a
        ''' failed save is visible only to subscribers that check it.
        ''' </summary>
        Private Sub OnLON__PER_Skill_Set_SaveOperationCompleted(ByVal arg As Object)
            If (Not (Me.LON__PER_Skill_Set_SaveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LON__PER_Skill_Set_SaveCompleted(Me, New LON__PER_Skill_Set_SaveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace
